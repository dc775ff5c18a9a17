''' <summary>
''' Shown by MyFlag: the message in lbl and an Ok button that closes the dialog.
''' </summary>
Public Class flag

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        DialogResult = DialogResult.OK
    End Sub

End Class
