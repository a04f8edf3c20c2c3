''' <summary>
''' Pictures shown in the windows' PictureBoxes.
''' </summary>
Public Module Images
    ''' <summary>
    ''' Shows the new picture and frees the one it replaces, which no other box holds: each box has
    ''' its own file image or clone. A photo loaded from a file no longer keeps that file locked.
    ''' </summary>
    Public Sub RemplacerImage(boite As PictureBox, image As Image)
        Dim ancienne As Image = boite.Image
        boite.Image = image
        If ancienne IsNot Nothing AndAlso ancienne IsNot image Then ancienne.Dispose()
    End Sub
End Module
