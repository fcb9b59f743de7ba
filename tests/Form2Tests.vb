''' <summary>
''' Checks which clicks close Form2. A click on Label2 leaves it visible; a click on Label1 or on
''' the form itself hides it.
''' </summary>
Public Class Form2Tests

    ''' <summary>
    ''' Label and Form have no PerformClick, so this calls the protected OnClick through reflection
    ''' to raise Click.
    ''' </summary>
    Private Shared Sub Cliquer(ByVal ctrl As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
            Invoke(ctrl, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub UnClicSurLeTitreOuSurLaFenetreLaFermeUnClicSurLabel2Non()
        Using apropos As New Form2
            apropos.Show()
            Cliquer(apropos.Label2)
            Assert.True(apropos.Visible)
            Cliquer(apropos.Label1)
            Assert.False(apropos.Visible)
        End Using
        ' A fresh instance is needed because the first one is already closed.
        Using apropos As New Form2
            apropos.Show()
            Cliquer(apropos)
            Assert.False(apropos.Visible)
        End Using
    End Sub

End Class
