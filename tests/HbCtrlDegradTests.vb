''' <summary>
''' Paints 100 x 50 panels with HbCtrlDegrad.Degrade and reads back pixels from the BackgroundImage
''' it sets, which must match the control's size. Each gradient type, and an explicit angle, must
''' put the start colour at one end and the end colour at the opposite end. A smaller rectangle must
''' leave the rest of the image transparent.
''' </summary>
Public Class HbCtrlDegradTests

    Private Shared ReadOnly Debut As Color = Color.Red
    Private Shared ReadOnly Fin As Color = Color.Blue

    Friend Shared Sub Proche(ByVal attendu As Color, ByVal lu As Color)
        ' Each channel may differ by at most 29 and alpha must be 255, since sampled pixels near
        ' an end are blended rather than exact.
        Assert.True(Math.Abs(CInt(attendu.R) - lu.R) < 30 AndAlso Math.Abs(CInt(attendu.G) - lu.G) < 30 AndAlso
                    Math.Abs(CInt(attendu.B) - lu.B) < 30 AndAlso lu.A = 255, $"attendu {attendu}, lu {lu}")
    End Sub

    ' Each case: the pixel that must hold the start colour, then the one that must hold the end colour,
    ' on a 100 x 50 control.
    <Fact>
    Public Sub ChaqueTypeVaDeLaCouleurDeDebutALaCouleurDeFinDansSaDirection()
        Dim cas = {
            (HbCtrlDegrad.TypeDegrad.Horizontal, New Point(2, 25), New Point(97, 25)),
            (HbCtrlDegrad.TypeDegrad.Vertical, New Point(50, 2), New Point(50, 47)),
            (HbCtrlDegrad.TypeDegrad.Diagonale_avant, New Point(2, 2), New Point(97, 47)),
            (HbCtrlDegrad.TypeDegrad.Diagonale_arriere, New Point(97, 2), New Point(2, 47))}
        For Each c In cas
            ' A new panel per case means no background image from an earlier case is read back.
            Dim ctrl As Control = New Panel With {.Size = New Size(100, 50)}
            HbCtrlDegrad.Degrade(ctrl, Debut, Fin, c.Item1)
            Dim img As Bitmap = ctrl.BackgroundImage
            Assert.Equal(ctrl.Size, img.Size)
            Proche(Debut, img.GetPixel(c.Item2.X, c.Item2.Y))
            Proche(Fin, img.GetPixel(c.Item3.X, c.Item3.Y))
        Next

        ' 180 degrees runs from right to left.
        Dim angle As Control = New Panel With {.Size = New Size(100, 50)}
        ' The Single argument picks the angle overload: at 180 the start colour sits on the right
        ' (x 97) and the end colour on the left (x 2).
        HbCtrlDegrad.Degrade(angle, Debut, Fin, 180.0!)
        Proche(Debut, CType(angle.BackgroundImage, Bitmap).GetPixel(97, 25))
        Proche(Fin, CType(angle.BackgroundImage, Bitmap).GetPixel(2, 25))
    End Sub

    <Fact>
    Public Sub UnRectanglePlusPetitLaisseLeResteTransparent()
        Dim ctrl As Control = New Panel With {.Size = New Size(100, 50)}
        ' The checked pixels confine painting to the top-left quarter: start colour at x 2, end
        ' colour at x 47, and alpha 0 at x 75 and at y 40.
        HbCtrlDegrad.Degrade(ctrl, Debut, Fin, HbCtrlDegrad.TypeDegrad.Horizontal, 0, 50, 25)
        Dim img As Bitmap = ctrl.BackgroundImage
        Assert.Equal(ctrl.Size, img.Size)
        Proche(Debut, img.GetPixel(2, 12))
        Proche(Fin, img.GetPixel(47, 12))
        Assert.Equal(0, img.GetPixel(75, 12).A)
        Assert.Equal(0, img.GetPixel(25, 40).A)
    End Sub

End Class
