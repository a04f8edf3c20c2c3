Public Class Form2
    Inherits Form
    Friend WithEvents PointageRouge As Label
    Friend WithEvents PointageBleu As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents TimerFlashPR As Timer
    Friend WithEvents TimerFlashPB As Timer
    Friend WithEvents TimerFlash1 As Timer
    Public Sub SetScreen(scr As Screen)
    End Sub
    Public Sub Updatetime(minsec As String, ms As String)
    End Sub
    Public Sub SetColor(c As Color)
    End Sub
    Public Sub SetColo(c As Color)
    End Sub
    Public Sub SetCo(c As Color)
    End Sub
    Public Sub SetImage(img As Image)
    End Sub
    Public Sub SetImage1(img As Image)
    End Sub
    Public Sub SetImage2(img As Image)
    End Sub
    Public Sub UpdateLabel1(texte As String)
    End Sub
    Public Sub UpdateLabel2(texte As String)
    End Sub
    Public Sub UpdateLabel3(texte As String)
    End Sub
    Public Sub UpdateLabel4(texte As String)
    End Sub
    Public Sub UpdateLabel5(texte As String)
    End Sub
    Public Sub UpdateLabel20(texte As String)
    End Sub
    Public Sub UpdateLabel21(texte As String)
    End Sub
    Public Sub UpdateLabel28(texte As String)
    End Sub
    Public Sub UpdateLabel6(b As Boolean)
    End Sub
    Public Sub UpdateLabel11(b As Boolean)
    End Sub
    Public Sub UpdateLabel12(b As Boolean)
    End Sub
    Public Sub UpdateLabel13(b As Boolean)
    End Sub
    Public Sub UpdateLabel14(b As Boolean)
    End Sub
    Public Sub UpdateLabel15(b As Boolean)
    End Sub
    Public Sub UpdateLabel16(b As Boolean)
    End Sub
    Public Sub UpdateLabel17(b As Boolean)
    End Sub
    Public Sub UpdateLabel18(b As Boolean)
    End Sub
    Public Sub UpdateLabel19(b As Boolean)
    End Sub
    Public Sub UpdateLabel6False(b As Boolean)
    End Sub
    Public Sub UpdateLabel11False(b As Boolean)
    End Sub
    Public Sub UpdateLabel12False(b As Boolean)
    End Sub
    Public Sub UpdateLabel13False(b As Boolean)
    End Sub
    Public Sub UpdateLabel14False(b As Boolean)
    End Sub
    Public Sub UpdateLabel15False(b As Boolean)
    End Sub
    Public Sub UpdateLabel16False(b As Boolean)
    End Sub
    Public Sub UpdateLabel17False(b As Boolean)
    End Sub
    Public Sub UpdateLabel18False(b As Boolean)
    End Sub
    Public Sub UpdateLabel19False(b As Boolean)
    End Sub
    Public Sub UpdateLabel24(b As Boolean)
    End Sub
    Public Sub UpdateLabel25(b As Boolean)
    End Sub
    Public Sub UpdateLabel26(b As Boolean)
    End Sub
    Public Sub UpdateLabel27(b As Boolean)
    End Sub
    Public Sub UpdateLabel24false(b As Boolean)
    End Sub
    Public Sub UpdateLabel25false(b As Boolean)
    End Sub
    Public Sub UpdateLabel26false(b As Boolean)
    End Sub
    Public Sub UpdateLabel27false(b As Boolean)
    End Sub
    Public Sub UpdateLabel22Blanc(b As Boolean)
    End Sub
    Public Sub UpdateLabel23Blanc(b As Boolean)
    End Sub
    Public Sub UpdateLabel22jaune(b As Boolean)
    End Sub
    Public Sub UpdateLabel23jaune(b As Boolean)
    End Sub
    Public Sub UpdateLabel22rouge(b As Boolean)
    End Sub
    Public Sub UpdateLabel23rouge(b As Boolean)
    End Sub
    Public Sub Updatepointagerouge(b As Boolean)
    End Sub
    Public Sub Updatepointagebleu(b As Boolean)
    End Sub
End Class
