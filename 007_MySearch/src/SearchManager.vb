''' <summary>
''' Opens a search dialog and carries its inputs and results. A caller builds one manager per search
''' type, sets the Param properties and PresetValue, then calls ShowForm. ShowForm packs those
''' inputs into a Hashtable, picks the form class that matches the type unless the caller passes a
''' form, and shows it through FormLauncher. When the launcher reports success, the form's selection
''' is copied back into IsSelect, ReturnValue, ReturnValue2, ReturnName and SelectCount, which the
''' caller reads after the call. IsExistMeisyo checks whether a numeric ID has at least one row in a
''' master table.
''' </summary>
Public Class SearchManager
    ''' <summary>
    ''' Values are grouped with gaps (1 to 5, 11 to 13, 21, 31 to 32). ShowForm matches each value
    ''' explicitly, so a new member needs its own Case there to get a default form.
    ''' </summary>
    Public Enum eSearchType
        SearchMeisyo = 1
        SearchKami = 2
        SearchKako = 3
        SearchSyain = 4
        SearchKakoInsatsu = 5
        SearchMitsumoriID = 11
        SearchMitsumoriKanriNo = 12
        SearchPrint = 13
        SearchTokuisaki = 21
        SearchHistoryReportMitsumoriID = 31
        SearchHistoryReportMitsumoriKanriNo = 32
    End Enum

    Private _category As String
    Private _IsMultiple As Boolean
    Private _condition As String
    Private _formid As String
    Private _presetValue As List(Of String)

    Private _IsSelect As Boolean
    Private _returnValue As ArrayList
    Private _returnValue2 As ArrayList
    Private _returnName As ArrayList
    Private _SelectCount As Integer

    Private _searchType As eSearchType

    ''' <summary>
    ''' Resets every input and output. The result properties stay Nothing, False or 0 until a
    ''' ShowForm call whose launcher returns True.
    ''' </summary>
    Public Sub New(ByVal Type As eSearchType)

        ParamCategory = String.Empty
        ParamIsMultiple = False
        ParamCondition = String.Empty
        ParamFormId = String.Empty
        PresetValue = Nothing
        IsSelect = False
        ReturnValue = Nothing
        ReturnValue2 = Nothing
        ReturnName = Nothing
        SelectCount = 0
        SearchType = Type

    End Sub

    ''' <summary>
    ''' Private and set only in the constructor, so each manager always opens the same kind of form.
    ''' </summary>
    Private Property SearchType() As eSearchType
        Get
            Return _searchType
        End Get
        Set(ByVal value As eSearchType)
            _searchType = value
        End Set
    End Property

    Public Property ParamCategory() As String
        Get
            Return _category
        End Get
        Set(ByVal value As String)
            _category = value
        End Set
    End Property

    Public Property ParamIsMultiple() As Boolean
        Get
            Return _IsMultiple
        End Get
        Set(ByVal value As Boolean)
            _IsMultiple = value
        End Set
    End Property

    Public Property ParamCondition() As String
        Get
            Return _condition
        End Get
        Set(ByVal value As String)
            _condition = value
        End Set
    End Property

    Public Property ParamFormId() As String
        Get
            Return _formid
        End Get
        Set(ByVal value As String)
            _formid = value
        End Set
    End Property

    ''' <summary>
    ''' The list itself is placed in the parameter table, not a copy made here. It defaults to
    ''' Nothing.
    ''' </summary>
    Public Property PresetValue() As List(Of String)
        Get
            Return _presetValue
        End Get
        Set(ByVal value As List(Of String))
            _presetValue = value
        End Set
    End Property

    Public Property IsSelect() As Boolean
        Get
            Return _IsSelect
        End Get
        Set(ByVal value As Boolean)
            _IsSelect = value
        End Set
    End Property

    Public Property ReturnValue() As ArrayList
        Get
            Return _returnValue
        End Get
        Set(ByVal value As ArrayList)
            _returnValue = value
        End Set
    End Property

    Public Property ReturnValue2() As ArrayList
        Get
            Return _returnValue2
        End Get
        Set(ByVal value As ArrayList)
            _returnValue2 = value
        End Set
    End Property

    Public Property ReturnName() As ArrayList
        Get
            Return _returnName
        End Get
        Set(ByVal value As ArrayList)
            _returnName = value
        End Set
    End Property

    Public Property SelectCount() As Integer
        Get
            Return _SelectCount
        End Get
        Set(ByVal value As Integer)
            _SelectCount = value
        End Set
    End Property

    ''' <summary>
    ''' Returns True whenever it finishes, whatever the launcher returned. Callers learn the outcome
    ''' from IsSelect and the result properties instead.
    ''' </summary>
    Public Function ShowForm(Optional ByVal TargetForm As CommonForm.SearchForm = Nothing) As Boolean

        Dim _IsMultiple2 As Boolean = True

        ' パラメータ設定
        Dim param As New Hashtable
        param.Add("Category", ParamCategory)
        ' Maps the Boolean to a string flag: False goes to "0", and True matches the local True
        ' value and goes to "1".
        Select Case ParamIsMultiple
            Case Is = (False)
                param.Add("IsMultiple", "0")
            Case Is = _IsMultiple2
                param.Add("IsMultiple", "1")
        End Select
        param.Add("Condition", ParamCondition)
        param.Add("FormId", ParamFormId)
        ' The form receives these five keys: Category, IsMultiple, Condition, FormId and
        ' PresetValue.
        param.Add("PresetValue", PresetValue)

        ' 検索フォームの選択
        Select Case SearchType
            Case Is = eSearchType.SearchMeisyo
                If TargetForm Is Nothing Then
                    TargetForm = New frmSearchMeisyo
                End If
            Case Is = eSearchType.SearchKami
                If TargetForm Is Nothing Then
                    TargetForm = New frmSearchKami
                End If
            Case Is = eSearchType.SearchKako
                If TargetForm Is Nothing Then
                    TargetForm = New frmSearchKako
                End If
            Case Is = eSearchType.SearchSyain
                If TargetForm Is Nothing Then
                    TargetForm = New frmSearchSyain
                End If
            Case Is = eSearchType.SearchKakoInsatsu
                If TargetForm Is Nothing Then
                    TargetForm = New frmSearchKakoInsatsu
                End If
            Case Is = eSearchType.SearchMitsumoriID
                If TargetForm Is Nothing Then
                    TargetForm = New frmSearchMitsumoriID
                End If
            Case Is = eSearchType.SearchMitsumoriKanriNo
                If TargetForm Is Nothing Then
                    TargetForm = New frmSearchMitsumoriKanriNo
                End If
            Case Is = eSearchType.SearchPrint
                If TargetForm Is Nothing Then
                    TargetForm = New frmSearchPrint
                End If
            Case Is = eSearchType.SearchTokuisaki
                If TargetForm Is Nothing Then
                    TargetForm = New frmSearchTokuisaki
                End If
            Case Is = eSearchType.SearchHistoryReportMitsumoriID
                If TargetForm Is Nothing Then
                    TargetForm = New frmSearchHistoryReportMitsumoriID
                End If
            Case Is = eSearchType.SearchHistoryReportMitsumoriKanriNo
                If TargetForm Is Nothing Then
                    TargetForm = New frmSearchHistoryReportMitsumoriKanriNo
                End If
        End Select

        ' Assigned before the launch so the form already holds its parameters when it is shown.
        TargetForm.Param = param

        ' 検索フォームの呼び出し
        If FormLauncher.Launcher.ShowSearchForm(Of CommonForm.SearchForm)(TargetForm) Then
            IsSelect = TargetForm.IsSelect
            ReturnValue = TargetForm.SearchValue
            ReturnValue2 = TargetForm.SearchValue2
            ReturnName = TargetForm.SearchName
            SelectCount = TargetForm.SelectCount
        End If

        Return True

    End Function

    ''' <summary>
    ''' Non-numeric input such as "12a" returns False without querying. Input "0042" parses to 42,
    ''' giving the condition "区分ＩＤ = 42". Because of the parse, the condition text contains only the
    ''' formatted number, never the raw ID string.
    ''' </summary>
    Private Function IsExistMeisyo(ByVal ID As String) As Boolean

        Dim retDt As DataTable
        Dim returnColumnNameList As New List(Of String)
        Dim conditionFieldList As New List(Of String)

        returnColumnNameList.Add("区分ＩＤ")

        Dim numericId As Long
        If Not Long.TryParse(ID, numericId) Then
            Return False
        End If

        conditionFieldList.Add("区分ＩＤ = " & numericId.ToString())

        ' Requests only the 区分ＩＤ column for rows that match the condition. Existence means at
        ' least one row comes back.
        retDt = MySqlDB.SqlGet.名称設定マスタ(conditionFieldList, returnColumnNameList)

        If retDt.Rows.Count = 0 Then
            Return False
        End If

        Return True
    End Function

End Class
