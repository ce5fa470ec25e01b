Imports CyneRen
Imports DevExpress.XtraBars

''' <summary>J01: the program's main window, as My.Application starts it.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class MainWindowTests

    <Test>
    Public Sub MainWindow_ShowsRibbonPagesAndStatusItems()
        Dim main = CyneRen.My.MyProject.Forms.MAINFORM
        main.Show()
        Application.DoEvents()
        Assert.That(main.Ribbon.PageTabs.TabPages.Count, Iz.GreaterThan(0))
        Dim status = main.StatusBar.ItemLinks.Select(Function(l) l.Item.Name).ToList()
        Assert.That(status, Has.Member("Username").And.Member("CompanyName").And.Member("Usertype").And.Member("SERVERNAME").And.Member("Systemname"))
    End Sub

End Class
