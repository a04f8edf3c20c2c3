<TestFixture>
Public Class KumiteTests
    <Test>
    Public Sub UnIpponRougeDonneTroisPoints()
        Dim k = Console()
        k.Button32.PerformClick()
        k.Button5.PerformClick()
        Assert.AreEqual("3", k.PointageRouge.Text)
        Assert.AreEqual("1", k.Label13.Text)
    End Sub
End Class
