''' <summary>
''' アクティベーション情報の入力画面 (ライセンス処理の Activation が入力内容を送る)
''' </summary>
Public Class frmActivation

End Class
