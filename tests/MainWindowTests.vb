Imports CyneRen

''' <summary>J01: the program's main window, as My.Application starts it, filled from the database.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class MainWindowTests

    <Test>
    Public Sub Start_FillsRibbonStatusBarAndSettingsFromTheDatabase()
        ' Reset first, so the check at the end that no dialog was seen covers only what starting
        ' the main window brings up.
        Dialogs.Reset()
        Dim main = CyneRen.My.MyProject.Forms.MAINFORM
        main.Show()
        ' Show returns before every queued window message has been handled. DoEvents runs those
        ' messages, so the ribbon, the status bar and the options are filled before the assertions
        ' read them.
        Application.DoEvents()
        Assert.That(main.Ribbon.PageTabs.TabPages.Count, Iz.GreaterThan(0))
        Dim status = main.StatusBar.ItemLinks.Select(Function(l) l.Item.Name).ToList()
        Assert.That(status, Has.Member("Username").And.Member("CompanyName").And.Member("Usertype").And.Member("SERVERNAME").And.Member("Systemname"))
        Assert.That(main.CompanyName.Caption, Iz.EqualTo(General_Class.SingleString("Select Name From Master_Company Where ID=1")))
        Assert.That(main.Username.Caption, Iz.EqualTo(General_Class.SingleString("Select Name From Master_User Order By ID")))
        Assert.That(main.Usertype.Caption, Iz.EqualTo("ADMIN"))
        Assert.That(main.SERVERNAME.Caption, Iz.EqualTo("127.0.0.1"))
        Assert.That(main.GENERAL_OPTIONS_1("TOPSEARCH"), Iz.EqualTo(General_Class.SingleString("Select Value1 From General_Settings Where Description='TOPSEARCH'")))
        ' A key that is not in the settings reads as Nothing rather than raising an error, so
        ' callers can test whether an option is present this way.
        Assert.That(main.GENERAL_OPTIONS_1("NO_SUCH_OPTION"), Iz.Null)
        Assert.That(main.Shift_ID, Iz.EqualTo(General_Class.SingleInteger("Select ID From Shift_Register Where Status='OPEN'", False)))
        Assert.That(Dialogs.Seen, Iz.Empty)
    End Sub

End Class
