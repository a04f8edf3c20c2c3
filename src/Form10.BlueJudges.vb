' Switches a block of 22 labels on Form10 between layouts with three, five or seven cells, each
' with or without an extra set of labels ("tech"), by setting only Visible, ForeColor and
' BackColor. Every method writes ForeColor on all 22 labels and BackColor on the same 14, so for
' those properties the last call alone decides the look and no reset call is needed in between. A
' cell meant to look empty keeps its place but gets ForeColor equal to its BackColor, the navy
' RGB(0,0,30), so its text blends away. Shown cells get White and marked labels get Yellow. The
' methods with a Boolean parameter also set Visible on every label, while the parameterless ones
' only recolour and leave visibility as it is.
Option Strict On

Imports Newtonsoft
Imports System.Management
Imports ClosedXML.Excel.CalcEngine
Imports ClosedXML.Excel
Imports System.Drawing.Drawing2D
Imports System.IO.Ports
Imports System.Drawing.Text
Imports System.Data.OleDb
Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows or hides all 22 labels from the parameter and applies the plainest scheme in this
    ''' file: only Label59, Label58 and Label57 get white text, every other label gets navy text,
    ''' and none is yellow. Passing False still writes the colours, so the labels keep this scheme
    ''' until another method recolours them.
    ''' </summary>
    Public Sub Juge3f10b(ByVal isVisible As Boolean)
        ' The five labels 63, 62, 61, 60 and 43 never get a BackColor here, so navy text on them
        ' blends in only if the background they get elsewhere is the same navy.
        Label63.Visible = isVisible
        Label63.ForeColor = Color.FromArgb(0, 0, 30)
        Label62.Visible = isVisible
        Label62.ForeColor = Color.FromArgb(0, 0, 30)
        Label61.Visible = isVisible
        Label61.ForeColor = Color.FromArgb(0, 0, 30)
        Label60.Visible = isVisible
        Label60.ForeColor = Color.FromArgb(0, 0, 30)
        Label43.Visible = isVisible
        Label43.ForeColor = Color.FromArgb(0, 0, 30)

        ' Row of seven cells: 59 to 57 are white on navy and 56 to 53 are navy on navy, so three
        ' cells read and four stay in the layout but look blank. The Juge5 methods raise this to
        ' five readable cells and the Juge7 methods to seven.
        Label59.Visible = isVisible
        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)
        Label58.Visible = isVisible
        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)
        Label57.Visible = isVisible
        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)
        Label56.Visible = isVisible
        Label56.ForeColor = Color.FromArgb(0, 0, 30)
        Label56.BackColor = Color.FromArgb(0, 0, 30)
        Label55.Visible = isVisible
        Label55.ForeColor = Color.FromArgb(0, 0, 30)
        Label55.BackColor = Color.FromArgb(0, 0, 30)
        Label54.Visible = isVisible
        Label54.ForeColor = Color.FromArgb(0, 0, 30)
        Label54.BackColor = Color.FromArgb(0, 0, 30)
        Label53.Visible = isVisible
        Label53.ForeColor = Color.FromArgb(0, 0, 30)
        Label53.BackColor = Color.FromArgb(0, 0, 30)

        ' Label42 and all four cells 47 to 44 are navy, so nothing in this row reads in this
        ' scheme. Juge3techB turns Label42 white.
        Label42.Visible = isVisible
        Label42.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.Visible = isVisible
        Label47.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.BackColor = Color.FromArgb(0, 0, 30)
        Label46.Visible = isVisible
        Label46.ForeColor = Color.FromArgb(0, 0, 30)
        Label46.BackColor = Color.FromArgb(0, 0, 30)
        Label45.Visible = isVisible
        Label45.ForeColor = Color.FromArgb(0, 0, 30)
        Label45.BackColor = Color.FromArgb(0, 0, 30)
        Label44.Visible = isVisible
        Label44.ForeColor = Color.FromArgb(0, 0, 30)
        Label44.BackColor = Color.FromArgb(0, 0, 30)

        ' This row is blanked the same way: Label41, Label51 and cells 50 to 48 are navy, whereas
        ' every tech method shows all of them.
        Label41.Visible = isVisible
        Label41.ForeColor = Color.FromArgb(0, 0, 30)
        Label51.Visible = isVisible
        Label51.ForeColor = Color.FromArgb(0, 0, 30)
        Label50.Visible = isVisible
        Label50.ForeColor = Color.FromArgb(0, 0, 30)
        Label50.BackColor = Color.FromArgb(0, 0, 30)
        Label49.Visible = isVisible
        Label49.ForeColor = Color.FromArgb(0, 0, 30)
        Label49.BackColor = Color.FromArgb(0, 0, 30)
        Label48.Visible = isVisible
        Label48.ForeColor = Color.FromArgb(0, 0, 30)
        Label48.BackColor = Color.FromArgb(0, 0, 30)
    End Sub

    ''' <summary>
    ''' Recolours the same 22 labels as Juge3avectechf10b but never touches Visible, so it only
    ''' changes how labels that are already shown look. Compared with Juge3f10b it adds Label43 and
    ''' Label51 in yellow and Label42, Label41 and cells 50 to 48 in white, while cells 47 to 44
    ''' stay navy on navy.
    ''' </summary>
    Public Sub Juge3techB()
        Label63.ForeColor = Color.FromArgb(0, 0, 30)
        Label62.ForeColor = Color.FromArgb(0, 0, 30)
        Label61.ForeColor = Color.FromArgb(0, 0, 30)
        Label60.ForeColor = Color.FromArgb(0, 0, 30)
        ' Label43 is the only yellow label of the first group in the three-cell layout. The
        ' five-cell methods add 63 and 62, and 61 and 60 turn yellow only in the three Juge7
        ' methods.
        Label43.ForeColor = Color.Yellow

        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)
        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)
        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)
        Label56.ForeColor = Color.FromArgb(0, 0, 30)
        Label56.BackColor = Color.FromArgb(0, 0, 30)
        Label55.ForeColor = Color.FromArgb(0, 0, 30)
        Label55.BackColor = Color.FromArgb(0, 0, 30)
        Label54.ForeColor = Color.FromArgb(0, 0, 30)
        Label54.BackColor = Color.FromArgb(0, 0, 30)
        Label53.ForeColor = Color.FromArgb(0, 0, 30)
        Label53.BackColor = Color.FromArgb(0, 0, 30)

        ' Label42 turns white but its four cells stay navy on navy, so 0 of 4 middle cells read
        ' here. Juge5techB opens 2 of them and Juge7techB1 opens all 4.
        Label42.ForeColor = Color.White
        Label47.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.BackColor = Color.FromArgb(0, 0, 30)
        Label46.ForeColor = Color.FromArgb(0, 0, 30)
        Label46.BackColor = Color.FromArgb(0, 0, 30)
        Label45.ForeColor = Color.FromArgb(0, 0, 30)
        Label45.BackColor = Color.FromArgb(0, 0, 30)
        Label44.ForeColor = Color.FromArgb(0, 0, 30)
        Label44.BackColor = Color.FromArgb(0, 0, 30)

        ' The last row looks the same in every tech method: Label51 yellow, and Label41 plus cells
        ' 50 to 48 white, whether the layout has three, five or seven cells.
        Label41.ForeColor = Color.White
        Label51.ForeColor = Color.Yellow
        Label50.ForeColor = Color.White
        Label50.BackColor = Color.FromArgb(0, 0, 30)
        Label49.ForeColor = Color.White
        Label49.BackColor = Color.FromArgb(0, 0, 30)
        Label48.ForeColor = Color.White
        Label48.BackColor = Color.FromArgb(0, 0, 30)
    End Sub

    ''' <summary>
    ''' Sets Visible on every label from the parameter and applies, label for label, the same
    ''' colours as Juge3techB. A colour change made to one of the two should be made to the other so
    ''' both ways of reaching this layout still match.
    ''' </summary>
    Public Sub Juge3avectechf10b(ByVal isVisible As Boolean)
        Label63.Visible = isVisible
        Label63.ForeColor = Color.FromArgb(0, 0, 30)
        Label62.Visible = isVisible
        Label62.ForeColor = Color.FromArgb(0, 0, 30)
        Label61.Visible = isVisible
        Label61.ForeColor = Color.FromArgb(0, 0, 30)
        Label60.Visible = isVisible
        Label60.ForeColor = Color.FromArgb(0, 0, 30)
        Label43.Visible = isVisible
        Label43.ForeColor = Color.Yellow

        Label59.Visible = isVisible
        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)
        Label58.Visible = isVisible
        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)
        Label57.Visible = isVisible
        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)
        Label56.Visible = isVisible
        Label56.ForeColor = Color.FromArgb(0, 0, 30)
        Label56.BackColor = Color.FromArgb(0, 0, 30)
        Label55.Visible = isVisible
        Label55.ForeColor = Color.FromArgb(0, 0, 30)
        Label55.BackColor = Color.FromArgb(0, 0, 30)
        Label54.Visible = isVisible
        Label54.ForeColor = Color.FromArgb(0, 0, 30)
        Label54.BackColor = Color.FromArgb(0, 0, 30)
        Label53.Visible = isVisible
        Label53.ForeColor = Color.FromArgb(0, 0, 30)
        Label53.BackColor = Color.FromArgb(0, 0, 30)

        Label42.Visible = isVisible
        Label42.ForeColor = Color.White
        Label47.Visible = isVisible
        Label47.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.BackColor = Color.FromArgb(0, 0, 30)
        Label46.Visible = isVisible
        Label46.ForeColor = Color.FromArgb(0, 0, 30)
        Label46.BackColor = Color.FromArgb(0, 0, 30)
        Label45.Visible = isVisible
        Label45.ForeColor = Color.FromArgb(0, 0, 30)
        Label45.BackColor = Color.FromArgb(0, 0, 30)
        Label44.Visible = isVisible
        Label44.ForeColor = Color.FromArgb(0, 0, 30)
        Label44.BackColor = Color.FromArgb(0, 0, 30)

        Label41.Visible = isVisible
        Label41.ForeColor = Color.White
        Label51.Visible = isVisible
        Label51.ForeColor = Color.Yellow
        Label50.Visible = isVisible
        Label50.ForeColor = Color.White
        Label50.BackColor = Color.FromArgb(0, 0, 30)
        Label49.Visible = isVisible
        Label49.ForeColor = Color.White
        Label49.BackColor = Color.FromArgb(0, 0, 30)
        Label48.Visible = isVisible
        Label48.ForeColor = Color.White
        Label48.BackColor = Color.FromArgb(0, 0, 30)
    End Sub
    ''' <summary>
    ''' Five-cell scheme without the extra labels: Label63 and Label62 are yellow, cells 59 to 55
    ''' are white, and every label in the 42 and 41 rows is navy. Visible is left as it is.
    ''' Juge5f10b writes the same colours and also sets Visible.
    ''' </summary>
    Public Sub Juge5B()
        Label63.ForeColor = Color.Yellow
        Label62.ForeColor = Color.Yellow
        Label61.ForeColor = Color.FromArgb(0, 0, 30)
        Label60.ForeColor = Color.FromArgb(0, 0, 30)
        Label43.ForeColor = Color.FromArgb(0, 0, 30)

        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)
        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)
        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)
        ' Label56 and Label55 turn white here, which takes the top row from three readable cells
        ' to five, while 54 and 53 stay navy on navy.
        Label56.ForeColor = Color.White
        Label56.BackColor = Color.FromArgb(0, 0, 30)
        Label55.ForeColor = Color.White
        Label55.BackColor = Color.FromArgb(0, 0, 30)
        Label54.ForeColor = Color.FromArgb(0, 0, 30)
        Label54.BackColor = Color.FromArgb(0, 0, 30)
        Label53.ForeColor = Color.FromArgb(0, 0, 30)
        Label53.BackColor = Color.FromArgb(0, 0, 30)

        ' Both lower rows are blanked completely, including Label51, which is yellow in every tech
        ' method.
        Label42.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.BackColor = Color.FromArgb(0, 0, 30)
        Label46.ForeColor = Color.FromArgb(0, 0, 30)
        Label46.BackColor = Color.FromArgb(0, 0, 30)
        Label45.ForeColor = Color.FromArgb(0, 0, 30)
        Label45.BackColor = Color.FromArgb(0, 0, 30)
        Label44.ForeColor = Color.FromArgb(0, 0, 30)
        Label44.BackColor = Color.FromArgb(0, 0, 30)

        Label41.ForeColor = Color.FromArgb(0, 0, 30)
        Label51.ForeColor = Color.FromArgb(0, 0, 30)
        Label50.ForeColor = Color.FromArgb(0, 0, 30)
        Label50.BackColor = Color.FromArgb(0, 0, 30)
        Label49.ForeColor = Color.FromArgb(0, 0, 30)
        Label49.BackColor = Color.FromArgb(0, 0, 30)
        Label48.ForeColor = Color.FromArgb(0, 0, 30)
        Label48.BackColor = Color.FromArgb(0, 0, 30)
    End Sub
    ''' <summary>
    ''' Sets Visible on all 22 labels from the parameter and applies exactly the colours of Juge5B.
    ''' After either call the colours are the same, and only this method also changes visibility.
    ''' </summary>
    Public Sub Juge5f10b(ByVal isVisible As Boolean)
        Label63.Visible = isVisible
        Label63.ForeColor = Color.Yellow
        Label62.Visible = isVisible
        Label62.ForeColor = Color.Yellow
        Label61.Visible = isVisible
        Label61.ForeColor = Color.FromArgb(0, 0, 30)
        Label60.Visible = isVisible
        Label60.ForeColor = Color.FromArgb(0, 0, 30)
        Label43.Visible = isVisible
        Label43.ForeColor = Color.FromArgb(0, 0, 30)

        Label59.Visible = isVisible
        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)
        Label58.Visible = isVisible
        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)
        Label57.Visible = isVisible
        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)
        Label56.Visible = isVisible
        Label56.ForeColor = Color.White
        Label56.BackColor = Color.FromArgb(0, 0, 30)
        Label55.Visible = isVisible
        Label55.ForeColor = Color.White
        Label55.BackColor = Color.FromArgb(0, 0, 30)
        Label54.Visible = isVisible
        Label54.ForeColor = Color.FromArgb(0, 0, 30)
        Label54.BackColor = Color.FromArgb(0, 0, 30)
        Label53.Visible = isVisible
        Label53.ForeColor = Color.FromArgb(0, 0, 30)
        Label53.BackColor = Color.FromArgb(0, 0, 30)

        Label42.Visible = isVisible
        Label42.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.Visible = isVisible
        Label47.ForeColor = Color.FromArgb(0, 0, 30)
        Label47.BackColor = Color.FromArgb(0, 0, 30)
        Label46.Visible = isVisible
        Label46.ForeColor = Color.FromArgb(0, 0, 30)
        Label46.BackColor = Color.FromArgb(0, 0, 30)
        Label45.Visible = isVisible
        Label45.ForeColor = Color.FromArgb(0, 0, 30)
        Label45.BackColor = Color.FromArgb(0, 0, 30)
        Label44.Visible = isVisible
        Label44.ForeColor = Color.FromArgb(0, 0, 30)
        Label44.BackColor = Color.FromArgb(0, 0, 30)

        Label41.Visible = isVisible
        Label41.ForeColor = Color.FromArgb(0, 0, 30)
        Label51.Visible = isVisible
        Label51.ForeColor = Color.FromArgb(0, 0, 30)
        Label50.Visible = isVisible
        Label50.ForeColor = Color.FromArgb(0, 0, 30)
        Label50.BackColor = Color.FromArgb(0, 0, 30)
        Label49.Visible = isVisible
        Label49.ForeColor = Color.FromArgb(0, 0, 30)
        Label49.BackColor = Color.FromArgb(0, 0, 30)
        Label48.Visible = isVisible
        Label48.ForeColor = Color.FromArgb(0, 0, 30)
        Label48.BackColor = Color.FromArgb(0, 0, 30)
    End Sub
    ''' <summary>
    ''' Five-cell tech scheme that leaves Visible untouched. Label63, Label62 and Label43 are yellow
    ''' and cells 59 to 55 are white. In the middle row Label42 and cells 47 and 46 are white, while
    ''' 45 and 44 stay navy on navy. Worked count: 5 of 7 top cells and 2 of 4 middle cells read,
    ''' against 3 and 0 for Juge3techB and 7 and 4 for Juge7techB1.
    ''' </summary>
    Public Sub Juge5techB()
        Label63.ForeColor = Color.Yellow
        Label62.ForeColor = Color.Yellow
        Label61.ForeColor = Color.FromArgb(0, 0, 30)
        Label60.ForeColor = Color.FromArgb(0, 0, 30)
        Label43.ForeColor = Color.Yellow

        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)
        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)
        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)
        Label56.ForeColor = Color.White
        Label56.BackColor = Color.FromArgb(0, 0, 30)
        Label55.ForeColor = Color.White
        Label55.BackColor = Color.FromArgb(0, 0, 30)
        Label54.ForeColor = Color.FromArgb(0, 0, 30)
        Label54.BackColor = Color.FromArgb(0, 0, 30)
        Label53.ForeColor = Color.FromArgb(0, 0, 30)
        Label53.BackColor = Color.FromArgb(0, 0, 30)

        Label42.ForeColor = Color.White
        Label47.ForeColor = Color.White
        Label47.BackColor = Color.FromArgb(0, 0, 30)
        Label46.ForeColor = Color.White
        Label46.BackColor = Color.FromArgb(0, 0, 30)
        Label45.ForeColor = Color.FromArgb(0, 0, 30)
        Label45.BackColor = Color.FromArgb(0, 0, 30)
        Label44.ForeColor = Color.FromArgb(0, 0, 30)
        Label44.BackColor = Color.FromArgb(0, 0, 30)

        Label41.ForeColor = Color.White
        Label51.ForeColor = Color.Yellow
        Label50.ForeColor = Color.White
        Label50.BackColor = Color.FromArgb(0, 0, 30)
        Label49.ForeColor = Color.White
        Label49.BackColor = Color.FromArgb(0, 0, 30)
        Label48.ForeColor = Color.White
        Label48.BackColor = Color.FromArgb(0, 0, 30)
    End Sub
    ''' <summary>
    ''' Applies the same colours as Juge5techB and also sets Visible on each of the 22 labels from
    ''' the parameter. When either method changes, keep the two in step.
    ''' </summary>
    Public Sub Juge5avectechf10b(ByVal isVisible As Boolean)
        Label63.Visible = isVisible
        Label63.ForeColor = Color.Yellow
        Label62.Visible = isVisible
        Label62.ForeColor = Color.Yellow
        Label61.Visible = isVisible
        Label61.ForeColor = Color.FromArgb(0, 0, 30)
        Label60.Visible = isVisible
        Label60.ForeColor = Color.FromArgb(0, 0, 30)
        Label43.Visible = isVisible
        Label43.ForeColor = Color.Yellow

        Label59.Visible = isVisible
        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)
        Label58.Visible = isVisible
        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)
        Label57.Visible = isVisible
        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)
        Label56.Visible = isVisible
        Label56.ForeColor = Color.White
        Label56.BackColor = Color.FromArgb(0, 0, 30)
        Label55.Visible = isVisible
        Label55.ForeColor = Color.White
        Label55.BackColor = Color.FromArgb(0, 0, 30)
        Label54.Visible = isVisible
        Label54.ForeColor = Color.FromArgb(0, 0, 30)
        Label54.BackColor = Color.FromArgb(0, 0, 30)
        Label53.Visible = isVisible
        Label53.ForeColor = Color.FromArgb(0, 0, 30)
        Label53.BackColor = Color.FromArgb(0, 0, 30)

        Label42.Visible = isVisible
        Label42.ForeColor = Color.White
        Label47.Visible = isVisible
        Label47.ForeColor = Color.White
        Label47.BackColor = Color.FromArgb(0, 0, 30)
        Label46.Visible = isVisible
        Label46.ForeColor = Color.White
        Label46.BackColor = Color.FromArgb(0, 0, 30)
        Label45.Visible = isVisible
        Label45.ForeColor = Color.FromArgb(0, 0, 30)
        Label45.BackColor = Color.FromArgb(0, 0, 30)
        Label44.Visible = isVisible
        Label44.ForeColor = Color.FromArgb(0, 0, 30)
        Label44.BackColor = Color.FromArgb(0, 0, 30)

        Label41.Visible = isVisible
        Label41.ForeColor = Color.White
        Label51.Visible = isVisible
        Label51.ForeColor = Color.Yellow
        Label50.Visible = isVisible
        Label50.ForeColor = Color.White
        Label50.BackColor = Color.FromArgb(0, 0, 30)
        Label49.Visible = isVisible
        Label49.ForeColor = Color.White
        Label49.BackColor = Color.FromArgb(0, 0, 30)
        Label48.Visible = isVisible
        Label48.ForeColor = Color.White
        Label48.BackColor = Color.FromArgb(0, 0, 30)
    End Sub
    ''' <summary>
    ''' Seven-cell tech scheme: every label of the first group is yellow, and every cell in rows 59
    ''' to 53 and 47 to 44 is white on navy, so no cell is blanked. Label51 stays the one yellow
    ''' label of the last row. Visible is not touched.
    ''' </summary>
    Public Sub Juge7techB1()

        ' All five first-group labels turn yellow. This is the only scheme in which 61 and 60 are
        ' not navy.
        Label63.ForeColor = Color.Yellow
        Label62.ForeColor = Color.Yellow
        Label61.ForeColor = Color.Yellow
        Label60.ForeColor = Color.Yellow
        Label43.ForeColor = Color.Yellow

        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)
        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)
        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)
        Label56.ForeColor = Color.White
        Label56.BackColor = Color.FromArgb(0, 0, 30)
        Label55.ForeColor = Color.White
        Label55.BackColor = Color.FromArgb(0, 0, 30)
        Label54.ForeColor = Color.White
        Label54.BackColor = Color.FromArgb(0, 0, 30)
        Label53.ForeColor = Color.White
        Label53.BackColor = Color.FromArgb(0, 0, 30)

        Label42.ForeColor = Color.White
        Label47.ForeColor = Color.White
        Label47.BackColor = Color.FromArgb(0, 0, 30)
        Label46.ForeColor = Color.White
        Label46.BackColor = Color.FromArgb(0, 0, 30)
        Label45.ForeColor = Color.White
        Label45.BackColor = Color.FromArgb(0, 0, 30)
        Label44.ForeColor = Color.White
        Label44.BackColor = Color.FromArgb(0, 0, 30)

        Label41.ForeColor = Color.White
        Label51.ForeColor = Color.Yellow
        Label50.ForeColor = Color.White
        Label50.BackColor = Color.FromArgb(0, 0, 30)
        Label49.ForeColor = Color.White
        Label49.BackColor = Color.FromArgb(0, 0, 30)
        Label48.ForeColor = Color.White
        Label48.BackColor = Color.FromArgb(0, 0, 30)
    End Sub
    ''' <summary>
    ''' Writes exactly the same property values as Juge7techB1, label for label, so calling either
    ''' one gives the same display. A change meant for both must be made in both.
    ''' </summary>
    Public Sub Juge7techB2()
        Label63.ForeColor = Color.Yellow
        Label62.ForeColor = Color.Yellow
        Label61.ForeColor = Color.Yellow
        Label60.ForeColor = Color.Yellow
        Label43.ForeColor = Color.Yellow

        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)
        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)
        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)
        Label56.ForeColor = Color.White
        Label56.BackColor = Color.FromArgb(0, 0, 30)
        Label55.ForeColor = Color.White
        Label55.BackColor = Color.FromArgb(0, 0, 30)
        Label54.ForeColor = Color.White
        Label54.BackColor = Color.FromArgb(0, 0, 30)
        Label53.ForeColor = Color.White
        Label53.BackColor = Color.FromArgb(0, 0, 30)

        Label42.ForeColor = Color.White
        Label47.ForeColor = Color.White
        Label47.BackColor = Color.FromArgb(0, 0, 30)
        Label46.ForeColor = Color.White
        Label46.BackColor = Color.FromArgb(0, 0, 30)
        Label45.ForeColor = Color.White
        Label45.BackColor = Color.FromArgb(0, 0, 30)
        Label44.ForeColor = Color.White
        Label44.BackColor = Color.FromArgb(0, 0, 30)

        Label41.ForeColor = Color.White
        Label51.ForeColor = Color.Yellow
        Label50.ForeColor = Color.White
        Label50.BackColor = Color.FromArgb(0, 0, 30)
        Label49.ForeColor = Color.White
        Label49.BackColor = Color.FromArgb(0, 0, 30)
        Label48.ForeColor = Color.White
        Label48.BackColor = Color.FromArgb(0, 0, 30)
    End Sub
    ''' <summary>
    ''' Applies the Juge7techB1 colours and sets Visible on all 22 labels from the parameter. With
    ''' False the labels are hidden but keep these seven-cell colours until another method recolours
    ''' them.
    ''' </summary>
    Public Sub Juge7avectechf10b(ByVal isVisible As Boolean)
        Label63.Visible = isVisible
        Label63.ForeColor = Color.Yellow
        Label62.Visible = isVisible
        Label62.ForeColor = Color.Yellow
        Label61.Visible = isVisible
        Label61.ForeColor = Color.Yellow
        Label60.Visible = isVisible
        Label60.ForeColor = Color.Yellow
        Label43.Visible = isVisible
        Label43.ForeColor = Color.Yellow

        Label59.Visible = isVisible
        Label59.ForeColor = Color.White
        Label59.BackColor = Color.FromArgb(0, 0, 30)
        Label58.Visible = isVisible
        Label58.ForeColor = Color.White
        Label58.BackColor = Color.FromArgb(0, 0, 30)
        Label57.Visible = isVisible
        Label57.ForeColor = Color.White
        Label57.BackColor = Color.FromArgb(0, 0, 30)
        Label56.Visible = isVisible
        Label56.ForeColor = Color.White
        Label56.BackColor = Color.FromArgb(0, 0, 30)
        Label55.Visible = isVisible
        Label55.ForeColor = Color.White
        Label55.BackColor = Color.FromArgb(0, 0, 30)
        Label54.Visible = isVisible
        Label54.ForeColor = Color.White
        Label54.BackColor = Color.FromArgb(0, 0, 30)
        Label53.Visible = isVisible
        Label53.ForeColor = Color.White
        Label53.BackColor = Color.FromArgb(0, 0, 30)

        Label42.Visible = isVisible
        Label42.ForeColor = Color.White
        Label47.Visible = isVisible
        Label47.ForeColor = Color.White
        Label47.BackColor = Color.FromArgb(0, 0, 30)
        Label46.Visible = isVisible
        Label46.ForeColor = Color.White
        Label46.BackColor = Color.FromArgb(0, 0, 30)
        Label45.Visible = isVisible
        Label45.ForeColor = Color.White
        Label45.BackColor = Color.FromArgb(0, 0, 30)
        Label44.Visible = isVisible
        Label44.ForeColor = Color.White
        Label44.BackColor = Color.FromArgb(0, 0, 30)

        Label41.Visible = isVisible
        Label41.ForeColor = Color.White
        Label51.Visible = isVisible
        Label51.ForeColor = Color.Yellow
        Label50.Visible = isVisible
        Label50.ForeColor = Color.White
        Label50.BackColor = Color.FromArgb(0, 0, 30)
        Label49.Visible = isVisible
        Label49.ForeColor = Color.White
        Label49.BackColor = Color.FromArgb(0, 0, 30)
        Label48.Visible = isVisible
        Label48.ForeColor = Color.White
        Label48.BackColor = Color.FromArgb(0, 0, 30)
    End Sub

End Class
