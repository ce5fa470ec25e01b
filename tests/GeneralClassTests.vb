Imports CyneRen

''' <summary>The data layer's rules that every job rests on.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class GeneralClassTests

    ''' <summary>
    ''' A random prefix made of "T" and the first eight hex digits of a new GUID, fixed for the
    ''' fixture instance. Every row these tests write has a Description that starts with it, so one
    ''' LIKE pattern finds them all.
    ''' </summary>
    Private Key As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 8)

    <TearDown>
    Public Sub Clean()
        ' The pattern goes in as parameter "@K", and the trailing "%" also catches suffixed
        ' descriptions such as Key & "10" and Key & "B".
        General_Class.Cmd_Execute("Delete From General_Settings Where Description Like @K", "@K", Key & "%")
    End Sub

    <Test>
    Public Sub SingleValues_OnNoRowGiveZeroEmptyOrNothing()
        ' Nothing with this Description has been inserted, so no row matches. Each Single helper
        ' must return its type's empty value rather than fail.
        Dim None = "Select Value1 From General_Settings Where Description='" & Key & "'"
        Assert.That(General_Class.SingleInteger(None, False), Iz.EqualTo(0))
        Assert.That(General_Class.SingleDecimal(None), Iz.EqualTo(0D))
        Assert.That(General_Class.SingleString(None), Iz.EqualTo(""))
        Assert.That(General_Class.SingleObject(None), Iz.Null)
        ' An empty SQL string must also give "".
        Assert.That(General_Class.SingleString(""), Iz.EqualTo(""))
        ' Max over no rows returns one row holding NULL rather than no row. SingleInteger must
        ' turn that NULL into 0 too.
        Assert.That(General_Class.SingleInteger("Select Max(ID) From General_Settings Where Description='" & Key & "'", False), Iz.EqualTo(0))
    End Sub

    <Test>
    Public Sub CmdExecute_TrueOnSuccess_FalseAndShownOnAFailingStatement()
        ' Clears the recorded dialogs so that the count below holds only the message of the
        ' failing insert.
        Dialogs.Reset()
        Assert.That(General_Class.Cmd_Execute("Insert Into General_Settings(Description,Value1) Values('" & Key & "','5')"), Iz.True)
        Assert.That(General_Class.SingleInteger("Select Value1 From General_Settings Where Description='" & Key & "'", False), Iz.EqualTo(5))
        ' A statement on a missing table must return False and show exactly one dialog.
        Assert.That(General_Class.Cmd_Execute("Insert Into No_Such_Table(X) Values(1)"), Iz.False)
        Assert.That(Dialogs.Seen.Count, Iz.EqualTo(1))
    End Sub

    <Test>
    Public Sub GetNextVNumber_FollowsTheHighestNumberOfTheSeries()
        ' Inserts three rows in one statement: suffixes 2 and 10 with Value1 'a', and 7 with 'b'.
        General_Class.Cmd_Execute("Insert Into General_Settings(Description,Value1) Values('" & Key & "2','a'),('" & Key & "10','a'),('" & Key & "7','b')")
        ' The extra condition keeps only the 'a' rows. Compared as text, "2" sorts after "10", so
        ' the expected "11" shows the suffixes are compared as numbers. Suffix 7 is ignored.
        Assert.That(General_Class.Get_NextVNumber("General_Settings", "Description", Key, " And Value1='a'"), Iz.EqualTo(Key & "11"))
        ' No row has Value1 'z', so the series starts at 1.
        Assert.That(General_Class.Get_NextVNumber("General_Settings", "Description", Key, " And Value1='z'"), Iz.EqualTo(Key & "1"))
    End Sub

    <Test>
    Public Sub GetDuplicateTableRow_CopiesTheRowWithOverridesAndReplace()
        General_Class.Cmd_Execute("Insert Into General_Settings(Description,Value1,Value2) Values('" & Key & "','old text','x')")
        ' Skip names the columns that are not copied. Each SetTo entry is "Column^SQL value" and
        ' overrides that column in the copy, here setting Description to Key & "B" as a quoted
        ' literal.
        Dim Skip As New ArrayList From {"ID"}
        Dim SetTo As New ArrayList From {"Description^'" & Key & "B'"}
        ' The last two arguments are a find and replace on copied values, which turns "old text"
        ' into "new text".
        Assert.That(General_Class.Get_Duplicate_Table_Row("General_Settings", Skip, SetTo, " Where Description='" & Key & "'", "old", "new"), Iz.True)
        Dim Copy = General_Class.Get_Datatable("Select Value1,Value2 From General_Settings Where Description='" & Key & "B'")
        Assert.That(Copy.Rows.Count, Iz.EqualTo(1))
        Assert.That(Copy.Rows(0)("Value1"), Iz.EqualTo("new text"))
        Assert.That(Copy.Rows(0)("Value2"), Iz.EqualTo("x"))
        ' With no overrides the copy keeps Description = Key. The next assertion expects exactly
        ' one such row with Value2 'y', while the original keeps 'x'.
        Assert.That(General_Class.Get_Duplicate_Table_Row("General_Settings", Skip, New ArrayList, " Where Description='" & Key & "'", "Value2", "y"), Iz.True)
        Assert.That(General_Class.SingleInteger("Select Count(*) From General_Settings Where Description='" & Key & "' And Value2='y'", False), Iz.EqualTo(1))
    End Sub

End Class
