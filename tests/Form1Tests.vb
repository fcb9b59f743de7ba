''' <summary>
''' Checks the main form once it is shown: its background image has the form's size and runs from
''' white at the top to the end colour at the bottom. Clicking Button1 must open Form2 with the main
''' form as its owner.
''' </summary>
Public Class Form1Tests

    <Fact>
    Public Sub LaFenetrePrincipalePeintSonDegradeEtSonBoutonOuvreLaBoiteAPropos()
        Using principale As New Form1
            principale.Show()
            Dim img As Bitmap = principale.BackgroundImage
            Assert.Equal(principale.Size, img.Size)
            ' The samples sit two or three pixels in from the edges, and Proche allows for
            ' blending, so near-end pixels still pass.
            HbCtrlDegradTests.Proche(Color.White, img.GetPixel(img.Width \ 2, 2))
            HbCtrlDegradTests.Proche(Color.FromArgb(50, 194, 255), img.GetPixel(img.Width \ 2, img.Height - 3))

            ' The dialog is modal: a timer closes it, once shown, from inside its own message loop.
            Dim proprietaire As Form = Nothing
            Dim minuterie As New Timer With {.Interval = 50}
            AddHandler minuterie.Tick, Sub()
                                           Dim apropos = Application.OpenForms.OfType(Of Form2)().FirstOrDefault()
                                           If apropos IsNot Nothing AndAlso apropos.Visible Then
                                               minuterie.Stop()
                                               proprietaire = apropos.Owner
                                               apropos.Close()
                                           End If
                                       End Sub
            minuterie.Start()
            ' PerformClick returns only after the timer has closed the modal dialog, so
            ' proprietaire is already set for the assertion below.
            principale.Button1.PerformClick()
            Assert.Same(principale, proprietaire)
        End Using
    End Sub

End Class
