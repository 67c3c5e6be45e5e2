' Stand-in: the reading (よみ) of what is typed comes from the Windows IME, which can't be had
' under Mono. This class keeps the pair of boxes and its switch so the screens run; it fills no
' reading.
Namespace ImeComposition

    ''' <summary>
    ''' カナ入力変換クラス: 入力元の読みを入力先に書く (Windows IME の読みが必要)
    ''' </summary>
    Public Class ImeYomiConversion

        Private _source As Control
        Private _target As Control

        Public Sub New(ByVal source As Control, ByVal target As Control)
            _source = source
            _target = target
        End Sub

        Public Property Enabled As Boolean

    End Class

End Namespace
