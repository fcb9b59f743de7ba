' Form whose load handler passes itself to HbCtrlDegrad.Degrade and whose Button1 opens Form2 as a
' modal dialog owned by this form.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HbCtrlDegrad.Degrade(Me, Color.White, Color.FromArgb(50, 194, 255), HbCtrlDegrad.TypeDegrad.Vertical)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Using disposes the dialog after ShowDialog returns, because a form shown modally is
        ' hidden, not disposed, when closed.
        Using apropos As New Form2
            apropos.ShowDialog(Me)
        End Using
    End Sub

End Class
