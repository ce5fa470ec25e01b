Imports System.Reflection
Imports CyneRen

''' <summary>J10: the search dialog, as the screens open it.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class SearchDialogTests

    Private Key As String = "SD" & Guid.NewGuid().ToString("N").Substring(0, 8)

    <TearDown>
    Public Sub Clean()
        General_Class.Cmd_Execute("Delete From Master_Unit Where Name Like @K", "@K", Key & "%")
    End Sub

    <Test>
    Public Sub Unit_TypingFilters_DownMoves_OkReturnsThePick()
        General_Class.Cmd_Execute("Insert Into Master_Unit(Name,Qty,Description) Values(@A,1,''),(@B,12,'')", "@A", Key & "A", "@B", Key & "B")
        Dim F As New frmSEARCHDIALOG With {.Tag = "UNIT"}
        F.Show()
        F.SEARCHTXT.Text = Key
        Assert.That(F.DGV.Rows.Count, Iz.EqualTo(2))
        Keys(F, Windows.Forms.Keys.Down)
        Assert.That(F.SEARCHTXT.Text, Iz.EqualTo(Key & "B"))
        Ui.Click(F.BTN_OK)
        Assert.That(F.DialogResult, Iz.EqualTo(DialogResult.OK))
        Assert.That(F.SEARCHTXT.Tag, Iz.EqualTo(General_Class.SingleInteger("Select ID From Master_Unit Where Name='" & Key & "B'", False)))
    End Sub

    Private Sub Keys(F As frmSEARCHDIALOG, K As Windows.Forms.Keys)
        Ui.Raise(F.SEARCHTXT, "OnKeyDown", New KeyEventArgs(K))
        Ui.Raise(F.SEARCHTXT, "OnKeyUp", New KeyEventArgs(K))
    End Sub

End Class

''' <summary>Clicks and key events on controls, as the user's would arrive.</summary>
Public Module Ui
    Public Sub Raise(C As Control, Method As String, Args As EventArgs)
        C.GetType().GetMethod(Method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {Args.GetType()}, Nothing).Invoke(C, {Args})
    End Sub

    Public Sub Click(C As Control)
        Raise(C, "OnClick", EventArgs.Empty)
    End Sub
End Module
