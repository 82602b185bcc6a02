''' <summary>
''' Form class whose Load handler is empty, so loading runs nothing extra.
''' </summary>
Public Class FrmResults

    Private Sub FrmResults_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

    End Sub

End Class
