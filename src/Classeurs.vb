Imports ClosedXML.Excel

Public Module Classeurs
    ''' <summary>
    ''' Opens a workbook before a grid is cleared for it. An unreadable file shows "Fichier illisible"
    ''' and gives Nothing, so the caller leaves its grid as it was.
    ''' </summary>
    Public Function OuvrirClasseur(cheminFichier As String) As XLWorkbook
        Try
            Return New XLWorkbook(cheminFichier)
        Catch ex As Exception
            MessageBox.Show("Fichier illisible : " & ex.Message)
            Return Nothing
        End Try
    End Function
End Module
