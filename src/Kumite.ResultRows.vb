Partial Public Class Kumite
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Puts a finished bout at the top of DataGridView1, newest first, and sends the same sixteen
    ''' values to the connected client. Being Async Sub, it returns to the caller at the first
    ''' Await, so callers cannot wait for the send to finish.
    ''' </summary>
    Public Async Sub AjouterLigneKumite(ByVal LabelText As String, ByVal textboxText As String, ByVal IpponRText As String, ByVal WazaariRText As String, ByVal YokoRText As String, ByVal PointageText As String, ByVal result11Text As String, ByVal PenaliteText As String, ByVal textboxBText As String, ByVal IpponBText As String, ByVal WazaariBText As String, ByVal YokoBText As String, ByVal PointageBText As String, ByVal result12Text As String, ByVal PenaliteBText As String, ByVal CategorieText As String)
        ' Check if columns have already been added to the DataGridView
        If DataGridView1.Columns.Count = 0 Then
            ' Add a new button column to the DataGridView
            Dim deleteButtonColumn As New DataGridViewButtonColumn()
            deleteButtonColumn.HeaderText = "Action"
            deleteButtonColumn.Text = "Supprimer"
            ' Every row's button shows "Supprimer" whatever value its cell holds.
            deleteButtonColumn.UseColumnTextForButtonValue = True
            ' The button column sits at index 0, so data values in each row start at index 1.
            DataGridView1.Columns.Add(deleteButtonColumn)

            ' Add the data columns, in the order of the row inserted below
            DataGridView1.Columns.Add("LabelData", "Label29")
            DataGridView1.Columns.Add("TextboxData", "NomRouge")
            DataGridView1.Columns.Add("IpponRData", "Label13")
            DataGridView1.Columns.Add("WazaariRData", "Label15")
            DataGridView1.Columns.Add("YokoRData", "Label17")
            DataGridView1.Columns.Add("PointageData", "PointageRouge")
            DataGridView1.Columns.Add("colText11", "Résultat11")
            DataGridView1.Columns.Add("PenaliteData", "PénalitéRouge")
            DataGridView1.Columns.Add("TextboxBleuData", "NomBleu")
            DataGridView1.Columns.Add("IpponBData", "Label22")
            DataGridView1.Columns.Add("WazaariBData", "Label20")
            DataGridView1.Columns.Add("YokoBData", "Label18")
            DataGridView1.Columns.Add("PointageBleuData", "PointageBleu")
            DataGridView1.Columns.Add("colText12", "Résultat12")
            DataGridView1.Columns.Add("PenaliteBleuData", "PénalitéBleu")
            DataGridView1.Columns.Add("CategorieData", "Categorie")

        End If

        ' Add the new row to the DataGridView
        DataGridView1.Rows.Insert(0, "Supprimer", LabelText, textboxText, IpponRText, WazaariRText, YokoRText, PointageText, result11Text, PenaliteText, textboxBText, IpponBText, WazaariBText, YokoBText, PointageBText, result12Text, PenaliteBText, CategorieText)
        ' The receiver splits on "|", so no field may contain that character or the later fields
        ' shift. The field order here matches the row insert above, with the results after each
        ' score, and the receiver relies on that order. Nothing fields are joined as empty
        ' strings.
        Dim message As String = "KUMITE" + "|" + String.Join("|", New String() {LabelText, textboxText, IpponRText, WazaariRText, YokoRText, PointageText, result11Text, PenaliteText, textboxBText, IpponBText, WazaariBText, YokoBText, PointageBText, result12Text, PenaliteBText, CategorieText})
        ' With no connected client the record stays only in the table and is not queued for later.
        If clientSocket IsNot Nothing AndAlso clientSocket.Connected Then
            ' The row is already in the table before this wait, so the send delay never holds back
            ' the display.
            Await System.Threading.Tasks.Task.Delay(100)
            Await EnvoyerMessage(message)
        End If

    End Sub


    ''' <summary>
    ''' Puts a finished flag-kata bout at the top of DataGridView2, newest first, and sends the same
    ''' eight values to the connected client as a "KATA|" record.
    ''' </summary>
    Public Async Sub AjouterLigneKata(ByVal tatamiText As String, ByVal nom1Text As String, ByVal drapeaux1Text As String, ByVal info1Text As String, ByVal nom2Text As String, ByVal drapeaux2Text As String, ByVal info2Text As String, ByVal categorieText As String)
        Dim valeurs As String() = {tatamiText, nom1Text, drapeaux1Text, info1Text, nom2Text, drapeaux2Text, info2Text, categorieText}
        DataGridView2.Rows.Insert(0, New Object() {"Supprimer"}.Concat(valeurs).ToArray())
        If clientSocket IsNot Nothing AndAlso clientSocket.Connected Then
            Await System.Threading.Tasks.Task.Delay(100)
            Await EnvoyerMessage("KATA" + "|" + String.Join("|", valeurs))
        End If
    End Sub

    ''' <summary>
    ''' Puts a finished points-kata bout at the top of DataGridView3, newest first, and sends the same
    ''' twelve values to the connected client as a "KATA2|" record.
    ''' </summary>
    Public Async Sub AjouterLigneKata2(ByVal tatamiText As String, ByVal nom1Text As String, ByVal partie1Text As String, ByVal partie2Text As String, ByVal total1Text As String, ByVal info1Text As String, ByVal nom2Text As String, ByVal partie1bText As String, ByVal partie2bText As String, ByVal total2Text As String, ByVal info2Text As String, ByVal categorieText As String)
        Dim valeurs As String() = {tatamiText, nom1Text, partie1Text, partie2Text, total1Text, info1Text, nom2Text, partie1bText, partie2bText, total2Text, info2Text, categorieText}
        DataGridView3.Rows.Insert(0, New Object() {"Supprimer"}.Concat(valeurs).ToArray())
        If clientSocket IsNot Nothing AndAlso clientSocket.Connected Then
            Await System.Threading.Tasks.Task.Delay(100)
            Await EnvoyerMessage("KATA2" + "|" + String.Join("|", valeurs))
        End If
    End Sub

    ''' <summary>
    ''' Sends one record as a line of UTF-8 text, as the receiving console reads one command per line.
    ''' </summary>
    Private Async Function EnvoyerMessage(message As String) As Task
        Dim donnees As Byte() = Encoding.UTF8.GetBytes(message & vbLf)
        Await clientSocket.GetStream().WriteAsync(donnees, 0, donnees.Length)
    End Function

End Class
