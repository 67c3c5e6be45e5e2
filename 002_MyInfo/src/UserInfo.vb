''' <summary>
''' Holds who is signed in on this machine: a machine name, a login code, a login name and a menu
''' number, each a plain read/write property. Only the machine name has a starting value; the other
''' three stay Nothing until set.
''' </summary>
Public Class UserInfo

    ''' <summary>
    ''' Filled from My.Computer.Name when the object is created; the setter may replace it.
    ''' </summary>
    Private _svMyName As String = My.Computer.Name
    Public Property SvMyName() As String
        Get
            Return _svMyName
        End Get
        Set(ByVal value As String)
            _svMyName = value
        End Set
    End Property

    Private _sLoginCode As String
    Public Property LoginCode() As String
        Get
            Return _sLoginCode
        End Get
        Set(ByVal value As String)
            _sLoginCode = value
        End Set
    End Property

    Private _sLoginNM As String
    Public Property LoginNM() As String
        Get
            Return _sLoginNM
        End Get
        Set(ByVal value As String)
            _sLoginNM = value
        End Set
    End Property

    Private _sLoginMenuNo As String
    Public Property LoginMenuNo() As String
        Get
            Return _sLoginMenuNo
        End Get
        Set(ByVal value As String)
            _sLoginMenuNo = value
        End Set
    End Property

End Class
