Imports System.Windows.Forms, System.Drawing.Drawing2D

''' <summary>
''' Classe disposant des méthodes permettant d'utiliser les degrades de couleurs
''' pour le changement des objets des formulaires
''' </summary>
Public Class HbCtrlDegrad

    ''' <summary>
    ''' Les types de dégrades prédéfini
    ''' </summary>
    Public Enum TypeDegrad
        ''' <summary>
        ''' Members take the values 0 to 3; any other value reaching the full Degrade overload
        ''' selects the angle-based gradient.
        ''' </summary>
        Horizontal
        Vertical
        Diagonale_avant
        Diagonale_arriere
    End Enum

    ''' <summary>
    ''' Permet de dégrader un objet avec les degrades standars
    ''' </summary>
    ''' <param name="ctrl">le control à changer par reference</param>
    ''' <param name="startcolor">la couleur de debut</param>
    ''' <param name="endcolor">la couleur de fin</param>
    ''' <param name="type">le type de dégradé</param>
    Friend Shared Sub Degrade(ByRef ctrl As Control, _
                         ByVal startcolor As Color, _
                         ByVal endcolor As Color, _
                         ByVal type As TypeDegrad)
        ' The angle 0 is never read for the four named types; -1 makes the gradient cover the
        ' whole control.
        Degrade(ctrl, startcolor, endcolor, type, 0, -1, -1)
    End Sub

    ''' <summary>
    ''' Permet de dégrader un objet en diagonal avec l'angle passé
    ''' </summary>
    ''' <param name="ctrl">le control à changer par reference</param>
    ''' <param name="startcolor">la couleur de debut</param>
    ''' <param name="endcolor">la couleur de fin</param>
    ''' <param name="angle">l'angle du dégradé</param>
    Friend Shared Sub Degrade(ByRef ctrl As Control, _
                             ByVal startcolor As Color, _
                             ByVal endcolor As Color, _
                             ByVal angle As Single)
        ' 5 matches no TypeDegrad member, so the Select falls through to Case Else and the angle
        ' is used.
        Degrade(ctrl, startcolor, endcolor, CType(5, TypeDegrad), angle, -1, -1)
    End Sub

    ''' <summary>
    ''' Permet de dégrader un objet avec les degrades standars
    ''' ou avec un angle
    ''' </summary>
    ''' <param name="ctrl">le control à changer par reference</param>
    ''' <param name="startcolor">la couleur de debut</param>
    ''' <param name="endcolor">la couleur de fin</param>
    ''' <param name="type">le type de dégradé</param>
    ''' <param name="angle">l'angle du dégradé</param>
    ''' <param name="width">[optional] la longueur du dégradé</param>
    ''' <param name="height">[optional] la hauteur du dégradé</param>
    Friend Shared Sub Degrade(ByRef ctrl As Control, _
                         ByVal startcolor As Color, _
                         ByVal endcolor As Color, _
                         ByVal type As TypeDegrad, _
                         ByVal angle As Single, _
                         Optional ByVal width As Integer = -1, _
                         Optional ByVal height As Integer = -1)

        ' -1 means the control's own width; any other value sizes only the gradient rectangle, not
        ' the bitmap.
        If width = -1 Then
            width = ctrl.Width
        End If

        ' Same rule as width. A control with zero width or height makes the Bitmap constructor
        ' below throw.
        If height = -1 Then
            height = ctrl.Height
        End If

        'Création d'une nouvelle image en fonction de la taille du controle
        Dim img As Image = New Bitmap(ctrl.Width, ctrl.Height)
        'Création de l'objet Graphics
        Dim g As Graphics = Graphics.FromImage(img)
        'Réglage de la taille de toute l'image
        Dim Rect As Rectangle = New Rectangle(New Point(0, 0), _
                                              New Size(width, height))

        'Choix du type de dégradé, à gauche, à droite, en haut, en bas, en diagonal...
        Dim Degrad As LinearGradientBrush
        Select Case type
            Case TypeDegrad.Horizontal
                Degrad = New LinearGradientBrush(Rect, startcolor, endcolor, _
                                   LinearGradientMode.Horizontal)
            Case TypeDegrad.Vertical
                Degrad = New LinearGradientBrush(Rect, startcolor, endcolor, _
                                   LinearGradientMode.Vertical)
            Case TypeDegrad.Diagonale_avant
                Degrad = New LinearGradientBrush(Rect, startcolor, endcolor, _
                                   LinearGradientMode.ForwardDiagonal)
            Case TypeDegrad.Diagonale_arriere
                Degrad = New LinearGradientBrush(Rect, startcolor, endcolor, _
                                   LinearGradientMode.BackwardDiagonal)
            ' The angle is in degrees, clockwise from the x-axis; True scales it to the
            ' rectangle's proportions.
            Case Else
                Degrad = New LinearGradientBrush(Rect, startcolor, endcolor, _
                                   angle, True)
        End Select

        ' Only Rect is painted; when it is smaller than the control, the rest of the new bitmap
        ' stays transparent.
        g.FillRectangle(Degrad, Rect)
        Degrad.Dispose()
        g.Dispose()

        'Dessiner le degradé sur le controle
        ctrl.BackgroundImage = img

    End Sub


End Class
