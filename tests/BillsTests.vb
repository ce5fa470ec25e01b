Imports CyneRen

''' <summary>
''' J14-J18: the bill designers, bill output and the bill settings screens, opened from the main window. Layouts are
''' made through the designers' own menus and property grids; the fixture's sales voucher is printed through them on
''' the CUPS PDF printer "PDF" (stubs/Printer/start), whose PDFs in ~/PDF are read back with pdftotext.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class BillsTests

    ''' <summary>
    ''' K is "B" plus the first 8 hex digits of a new GUID in upper case, 9 characters in all. Every
    ''' product, voucher and layout name this fixture creates starts with K. Teardown deletes rows
    ''' with LIKE K%, and Printed uses K to tell this fixture's PDFs apart. NUnit by default shares
    ''' one fixture instance across its tests, so K stays the same from setup to teardown.
    ''' </summary>
    Private ReadOnly K As String = "B" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper
    ''' <summary>
    ''' These are filled in Voucher from K and used by every test as the voucher number, the product
    ''' name and the bill kind.
    ''' </summary>
    Private VNo, Oil, Kind As String

    <OneTimeSetUp>
    Public Sub Voucher()
        ' With K = "B" followed by eight hex digits, VNo ends in "S1", Oil ends in " OIL" and Kind
        ' ends in "KIND". All three keep K as their prefix, so teardown and the PDF match find
        ' them.
        VNo = K & "S1" : Oil = K & " OIL" : Kind = K & "KIND"
        ' The product is inserted as a non-group row. The body rows below look it up by name.
        Exec("Insert Into Master_Product(Name,IsGroup) Values(@N,0)", "@N", Oil)
        ' The header's NetAmount of 1234.50 equals the two body amounts added together. The
        ' footer's words and the character header's amount both print this value.
        Exec("Insert Into Sales_Header(VNo,Date,NetAmount) Values(@V,@D,1234.50)", "@V", VNo, "@D", New Date(2030, 3, 1))
        ' There are two body rows so that ascending sort on the amount can be seen: 234.25 prints
        ' before 1000.25, although 1000.25 is inserted first.
        For Each Amount In {1000.25D, 234.25D}
            ' The Product column holds the product's ID, taken by subquery on its name. The
            ' layouts turn this ID back into the name through their Master_Product lookup.
            Exec("Insert Into Sales_Body(VNo,Product,Quantity,NetAmount) Values(@V,(Select ID From Master_Product Where Name=@N),1,@A)", "@V", VNo, "@N", Oil, "@A", Amount)
        Next
        ' Character layouts store the printer as "Printer1". This setting points Printer1 at the
        ' PDF queue, so their output also lands in ~/PDF.
        CyneRen.My.MySettings.Default.PRINTER1 = "PDF"
    End Sub

    ''' <summary>
    ''' Deletion runs from child to parent. Field and line settings go before their page rows,
    ''' because the subquery finds them through those page rows. Sales_Body goes before
    ''' Sales_Header, and the product is deleted last.
    ''' </summary>
    <OneTimeTearDown>
    Public Sub Clean()
        ' The same cleanup runs for the graphical and the character tables. Only the table prefix
        ' is built into the SQL; the key stays a parameter.
        For Each T In {"GUI", "CUI"}
            For Each Part In {"Field", "Line"}
                ' For T = "GUI" and Part = "Line" this becomes "Delete From GUI_Line_Settings
                ' Where Bill_ID In (Select ID From GUI_Page_Settings Where BillName Like @K)".
                Exec("Delete From " & T & "_" & Part & "_Settings Where Bill_ID In (Select ID From " & T & "_Page_Settings Where BillName Like @K)", "@K", K & "%")
            Next
            ' Duplicated and imported layouts are removed here too, because their names also begin
            ' with K.
            Exec("Delete From " & T & "_Page_Settings Where BillName Like @K", "@K", K & "%")
        Next
        Exec("Delete From Sales_Body Where VNo Like @K", "@K", K & "%")
        Exec("Delete From Sales_Header Where VNo Like @K", "@K", K & "%")
        Exec("Delete From Master_Product Where Name Like @K", "@K", K & "%")
    End Sub

    ' ---- helpers ----

    Private Shared Sub Exec(ByVal Sql As String, ByVal ParamArray Args() As Object)
        ' Args alternate parameter name and value, as in "@V", VNo. The SQL text is the failure
        ' message when the call does not return True.
        Assert.That(General_Class.Cmd_Execute(Sql, Args), Iz.True, Sql)
    End Sub

    Private Shared Function Table(ByVal Sql As String, ByVal ParamArray Args() As Object) As DataTable
        ' Parameters use the same name/value pairing as Exec.
        Return General_Class.Get_Datatable(Sql, Args)
    End Function

    Private Shared Function Main() As MAINFORM
        ' This is the project's default instance of the main window, so every call returns the
        ' same form.
        Dim M = CyneRen.My.MyProject.Forms.MAINFORM
        M.Show()
        ' Show and DoEvents let the window finish showing before callers click its buttons.
        Application.DoEvents()
        Return M
    End Function

    ''' <summary>Selects a tree node as a click does: section by name, then line and field names below it.</summary>
    Private Shared Sub Pick(ByVal Tree As TreeView, ByVal ParamArray Path() As String)
        ' The walk starts at the root node (the bill). With no path, the root itself is selected,
        ' which callers do before bill-level commands such as new, open or duplicate.
        Dim Node As TreeNode = Tree.Nodes(0)
        For Each P In Path
            ' Each node is expanded before its children are looked up, as a user opening the tree
            ' would do.
            Node.Expand()
            ' The string indexer finds a child by its Name key, not its Text. A renamed field is
            ' still reached by its old key, and a missing key gives Nothing, which fails on the
            ' next step.
            Node = Node.Nodes(P)
        Next
        ' Setting SelectedNode raises the tree's selection events. DoEvents lets their handlers
        ' finish before the caller reads the property grid.
        Tree.SelectedNode = Node
        Application.DoEvents()
    End Sub

    ''' <summary>Edits a property in the property grid as a user does: its row selected, the value entered through the grid.</summary>
    Private Shared Sub Edit(ByVal Grid As PropertyGrid, ByVal Name As String, ByVal Value As Object)
        ' The search climbs from the selected row up to the grid's root, so a property in any
        ' category can be found.
        Dim Root As GridItem = Grid.SelectedGridItem
        Do While Root.Parent IsNot Nothing
            Root = Root.Parent
        Loop
        Dim Item = Find(Root, Name)
        ' On failure the message names the grid's selected object type and the dialogs seen so
        ' far.
        Assert.That(Item, Iz.Not.Null, Name & " in " & Grid.SelectedObject.GetType().Name & String.Join("|", Dialogs.Seen))
        ' The row is selected first, so the grid is in the state of a user editing it.
        Item.Select()
        ' Args(1) receives the grid's error text through the ByRef parameter.
        Dim Args As Object() = {Value, Nothing}
        ' SetValue is looked up on the concrete grid item type, with an Object and a String passed
        ' by reference. Invoke writes the ByRef value back into Args(1).
        Item.GetType().GetMethod("SetValue", {GetType(Object), GetType(String).MakeByRefType()}).Invoke(Item, Args)
        ' A null error text means the grid took the value. Any message fails the test, using the
        ' property name as the message.
        Assert.That(Args(1), Iz.Null, Name)
        Application.DoEvents()
    End Sub

    Private Shared Function Find(ByVal Item As GridItem, ByVal Name As String) As GridItem
        ' The search is depth-first on the displayed label, and the first match is returned.
        If Item.Label = Name Then Return Item
        For Each C As GridItem In Item.GridItems
            Dim F = Find(C, Name)
            If F IsNot Nothing Then Return F
        Next
        Return Nothing
    End Function

    ''' <summary>Answers the next Newvoucher (new bill name and kind) with OK.</summary>
    Private Shared Sub NewBill(ByVal Name As String, ByVal Kind As String)
        ' The answer is registered before the menu command that opens the dialog. Callers
        ' therefore call NewBill first and then click new, duplicate or import.
        Dialogs.Answer(Sub(f)
                           With DirectCast(f, Newvoucher)
                               ' Both the name and the kind boxes are filled before OK, because
                               ' the designer stores the kind as BillFor.
                               .NewBillName.Text = Name : .BillFor.Text = Kind : .OK_Button.PerformClick()
                           End With
                       End Sub)
    End Sub

    ''' <summary>Answers the next Searchvoucher with the bill of that name.</summary>
    Private Shared Sub PickBill(ByVal Name As String)
        Dialogs.Answer(Sub(f)
                           With DirectCast(f, Searchvoucher)
                               ' Single throws unless exactly one row carries the name, so every
                               ' bill name must be unique. The K prefix keeps them apart from
                               ' other data.
                               .BillList.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("BillName").Value.ToString = Name).Selected = True
                               .OK_Button.PerformClick()
                           End With
                       End Sub)
    End Sub

    ''' <summary>Answers the next file dialog with a file name.</summary>
    Private Shared Sub FileName(ByVal Path As String)
        Dialogs.Answer(Sub(f)
                           ' The file name goes into the first visible editable (DropDown style)
                           ' combo box found anywhere in the dialog's control tree.
                           All(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.Visible).Text = Path
                           ' The mnemonic ampersand is removed before comparing, and either "Save"
                           ' or "Open" is accepted. This lets one helper answer both the export
                           ' and the import dialogs.
                           All(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save" Or b.Text.Replace("&", "") = "Open").PerformClick()
                       End Sub)
    End Sub

    ''' <summary>
    ''' Field1 of the body's Line1 renamed to Field2, a name the line has: the grid shows Field1 again and a prefix edit keeps
    ''' it. Renamed to Amount, it is still picked as a field.
    ''' </summary>
    Private Shared Sub RenameRefused(ByVal Tree As TreeView, ByVal Grid As PropertyGrid, ByVal Kind As String)
        ' This runs on an open layout whose body Line1 holds Field1 and Field2, as both designers
        ' build it.
        Pick(Tree, "BODY", "Line1", "Field1")
        Edit(Grid, "F07_FieldName", "Field2")
        ' After the refused rename, the selected row shows the stored name again.
        Assert.That(Grid.SelectedGridItem.Value, Iz.EqualTo("Field1"))
        Edit(Grid, "F25_Prefix", "Rs ")
        ' The parent line node's Tag is used as the Line_ID. Rows joins the columns with "/", so
        ' Field2's empty prefix gives "Field2/". Only Field1 took the prefix, proving the refused
        ' rename left the rows untouched.
        Assert.That(Rows("Select FieldName,Prefix From " & Kind & "_Field_Settings Where Line_ID=@L Order By ID", "@L", Tree.SelectedNode.Parent.Tag), Iz.EqualTo({"Field1/Rs ", "Field2/"}))
        ' Amount is not taken in the line, so this rename is accepted. The node keeps the key
        ' Field1, which Pick uses.
        Edit(Grid, "F07_FieldName", "Amount")
        For Each Again In {1, 2}
            ' Selecting the line and then the field, twice over, checks that the renamed node
            ' still loads field properties each time it is reselected.
            Pick(Tree, "BODY", "Line1") : Pick(Tree, "BODY", "Line1", "Field1")
        Next
        Assert.That(Tree.SelectedNode.Text, Iz.EqualTo("Amount"))
        ' Type names that end in Field_Propery belong to the field property object. Line and page
        ' selections show other types.
        Assert.That(Grid.SelectedObject.GetType.Name, Does.EndWith("Field_Propery"))
    End Sub

    Private Shared Sub Yes()
        ' Setting DialogResult on a modal form closes it with Yes, which answers the next
        ' confirmation.
        Dialogs.Answer(Sub(f) f.DialogResult = DialogResult.Yes)
    End Sub

    Private Shared Function Rows(ByVal Sql As String, ByVal ParamArray Args() As Object) As String()
        ' Each row becomes its values joined by "/". Null values turn into empty text, so "Field2"
        ' with no prefix reads "Field2/".
        Return Table(Sql, Args).Rows.Cast(Of DataRow).Select(Function(r) String.Join("/", r.ItemArray)).ToArray()
    End Function

    Private Shared Sub InputText(ByVal Text As String)
        Dialogs.Answer(Sub(f)
                           ' The first TextBox in depth-first order takes the text, and the form's
                           ' AcceptButton confirms it. Input boxes such as voucher number and
                           ' find/replace are answered this way.
                           All(f).OfType(Of TextBox).First().Text = Text
                           f.AcceptButton.PerformClick()
                       End Sub)
    End Sub

    ''' <summary>A click on a control that works as a button (a LabelControl).</summary>
    Private Shared Sub Click(ByVal C As Control)
        ' OnClick is protected, so reflection calls it. This raises Click on controls that offer
        ' no PerformClick.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Private Shared Function All(ByVal C As Control) As IEnumerable(Of Control)
        ' The result is a pre-order flattening: each control is followed by all of its descendants
        ' before its next sibling.
        Return C.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    Private Shared ReadOnly PdfDir As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    Private Shared Function Pdfs() As List(Of String)
        ' A missing folder gives an empty list, so a snapshot taken before the first print still
        ' works.
        Return If(IO.Directory.Exists(PdfDir), IO.Directory.GetFiles(PdfDir, "*.pdf").ToList(), New List(Of String))
    End Function

    ''' <summary>
    ''' The pages' text (pdftotext -layout) of the next PDF that the printer writes after Before was taken and that holds
    ''' this fixture's key (other programs on the machine may print too).
    ''' </summary>
    Private Function Printed(ByVal Before As List(Of String)) As String()
        ' The search gives up 60 seconds after it starts.
        Dim Limit = Now.AddSeconds(60)
        Do
            ' The files not in the snapshot are collected once, before Before is changed inside
            ' the loop.
            For Each F In Pdfs().Except(Before).ToList()
                ' The one-second pause gives the printer time to finish writing the file before it
                ' is read.
                Threading.Thread.Sleep(1000)
                Dim P = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & F & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                ' Standard output is read to the end before WaitForExit, so the child never blocks
                ' on a full pipe.
                Dim Text = P.StandardOutput.ReadToEnd()
                P.WaitForExit()
                ' pdftotext ends each page with a form feed. Trimming the last form feed and
                ' newline means the split gives one element per page: "p1\fp2\f" becomes {"p1",
                ' "p2"}.
                If Text.Contains(K) Then Return Text.TrimEnd(ChrW(12), vbLf).Split(ChrW(12))
                ' A PDF without K came from another print job. It is added to Before so it is not
                ' read again.
                Before.Add(F)
            Next
            ' Once the deadline passes without a matching PDF, this fails with "no PDF printed".
            Assert.That(Now, Iz.LessThan(Limit), "no PDF printed")
            Threading.Thread.Sleep(300)
            ' Polling every 300 ms with DoEvents lets print work on the UI thread go on while the
            ' test waits.
            Application.DoEvents()
        Loop
    End Function

    Private Function Gui() As GUI_Voucher
        ' The designer is opened from the main window's button, as a user would, and then its
        ' default instance is returned.
        Main().BL_GUI_DESIGNER.PerformClick()
        Return CyneRen.My.MyProject.Forms.GUI_Voucher
    End Function

    Private Function Cui() As CUI_Voucher
        Main().BL_CUI_DESIGNER.PerformClick()
        Return CyneRen.My.MyProject.Forms.CUI_Voucher
    End Function

    ''' <summary>
    ''' A graphical layout made through the designer: page on Sales_Body by VNo printing to PDF, a header line with the
    ''' voucher number, a body line with product name and amount, a footer line with the amount in words (OnPage Last).
    ''' </summary>
    Private Function Design_Gui(ByVal Name As String, ByVal Rows As Integer, Optional ByVal BillFor As String = Nothing) As Integer
        Dim G = Gui()
        ' The root is selected and the new-bill dialog answered before the command, which opens
        ' that dialog.
        Pick(G.TreeView)
        NewBill(Name, If(BillFor, Kind))
        G.CMINewbill.PerformClick()
        ' The page's tables are given as one "+"-joined list. The base table and base field below
        ' choose which rows are the body and how the voucher is filtered.
        Edit(G.PropertyGrid1, "P19_Table", "Sales_Body+Sales_Header+Master_Product")
        Edit(G.PropertyGrid1, "P20_BaseTable", "Sales_Body")
        Edit(G.PropertyGrid1, "P21_BaseField", "VNo")
        Edit(G.PropertyGrid1, "P18_Printername", "PDF")
        ' The number of body rows per page is entered as text, as the grid expects.
        ' Rule_StandardBill uses 1 so that the two body rows need two pages.
        Edit(G.PropertyGrid1, "P15_Rows", CStr(Rows))
        Pick(G.TreeView, "HEADER")
        G.CMINewline.PerformClick()
        Pick(G.TreeView, "HEADER", "Line1")
        ' OnPage First keeps the header line to the first page only.
        Edit(G.PropertyGrid1, "L16_OnPage", "First")
        G.CMINewfield.PerformClick()
        Edit(G.PropertyGrid1, "F25_Prefix", "BILL ")
        Edit(G.PropertyGrid1, "F43_Table", "Sales_Header")
        Edit(G.PropertyGrid1, "F44_Field", "VNo")
        Pick(G.TreeView, "BODY")
        G.CMINewline.PerformClick()
        Pick(G.TreeView, "BODY", "Line1")
        G.CMINewfield.PerformClick()
        ' The product field is made 400 wide. The next field on the 750-wide line gets the
        ' remaining 350, as J14 checks.
        Edit(G.PropertyGrid1, "F17_Size", New Drawing.Size(400, 20))
        Edit(G.PropertyGrid1, "F44_Field", "Product")
        Edit(G.PropertyGrid1, "F45_Table_I", "Master_Product")
        Edit(G.PropertyGrid1, "F46_Field_I", "ID")
        ' The Product column holds an ID. Table_I, Field_I and Show_I turn it into
        ' Master_Product.Name through its ID, so the product name is printed.
        Edit(G.PropertyGrid1, "F47_Show_I", "Name")
        G.CMINewfield.PerformClick()
        Edit(G.PropertyGrid1, "F44_Field", "NetAmount")
        Edit(G.PropertyGrid1, "F21_DataType", "Number")
        ' Number with 2 decimal places prints 1000.25 and 234.25 as they are stored.
        Edit(G.PropertyGrid1, "F22_DecimalPlace", "2")
        ' Ascending sort on this field puts 234.25 before 1000.25 in the body.
        Edit(G.PropertyGrid1, "F38_Sort", "Asc")
        Pick(G.TreeView, "FOOTER")
        G.CMINewline.PerformClick()
        Pick(G.TreeView, "FOOTER", "Line1")
        Edit(G.PropertyGrid1, "L16_OnPage", "Last")
        G.CMINewfield.PerformClick()
        Edit(G.PropertyGrid1, "F43_Table", "Sales_Header")
        Edit(G.PropertyGrid1, "F44_Field", "NetAmount")
        Edit(G.PropertyGrid1, "F21_DataType", "Number")
        Edit(G.PropertyGrid1, "F22_DecimalPlace", "2")
        ' With words on, 1234.50 prints as whole rupees between the prefix and suffix: "Rupees One
        ' Thousand Two Hundred Thirty Four Only".
        Edit(G.PropertyGrid1, "F23_Numbertoword", True)
        Edit(G.PropertyGrid1, "F25_Prefix", "Rupees ")
        Edit(G.PropertyGrid1, "F26_Suffix", " Only")
        ' The new page's ID is found by its name, which is unique because of K.
        Return Val(General_Class.SingleObject("Select ID From GUI_Page_Settings Where BillName=@N", "@N", Name))
    End Function

    ''' <summary>
    ''' A character layout made through the designer: 40 characters wide, margins 2/1, on Sales_Body by VNo printing to
    ''' Printer1 (My.Settings: PDF); a "=" border line, a header line with the voucher number (12 characters) and the
    ''' net amount right-aligned in 14, a body line with product name (20) and amount right-aligned (12).
    ''' </summary>
    Private Function Design_Cui(ByVal Name As String, Optional ByVal BillFor As String = Nothing) As Integer
        Dim C = Cui()
        ' As in Design_Gui, the root is selected and the dialog answered before the new-bill
        ' command.
        Pick(C.TreeView)
        NewBill(Name, If(BillFor, Kind))
        C.CMINewbill.PerformClick()
        Edit(C.PropertyGrid1, "P19_Table", "Sales_Body+Sales_Header+Master_Product")
        Edit(C.PropertyGrid1, "P20_BaseTable", "Sales_Body")
        Edit(C.PropertyGrid1, "P21_BaseField", "VNo")
        Edit(C.PropertyGrid1, "P16_Size", New Drawing.Size(40, 20))
        ' The margins are left 2, top 1, right 1 and bottom 1, so each line is 40 - 2 - 1 = 37
        ' wide. J16 checks 37, and the border line is 37 "=" characters.
        Edit(C.PropertyGrid1, "P12_Margin", New Padding(2, 1, 1, 1))
        Pick(C.TreeView, "HEADER")
        C.CMINewline.PerformClick()
        ' Two header lines are made: Line1 carries only the border and Line2 carries the fields.
        C.CMINewline.PerformClick()
        Pick(C.TreeView, "HEADER", "Line1")
        Edit(C.PropertyGrid1, "L11_Border", True)
        ' The double-line style draws the border with "=". Rule_TextPage expects 37 of them after
        ' the 2-space left margin.
        Edit(C.PropertyGrid1, "L13_Borderstyle", "DrawDoubleLine")
        Pick(C.TreeView, "HEADER", "Line2")
        C.CMINewfield.PerformClick()
        ' The voucher number is 12 wide and left-aligned. The amount beside it is 14 wide and
        ' right-aligned, using 26 of the 37 columns.
        Edit(C.PropertyGrid1, "F17_Size", New Drawing.Size(12, 1))
        Edit(C.PropertyGrid1, "F43_Table", "Sales_Header")
        Edit(C.PropertyGrid1, "F44_Field", "VNo")
        C.CMINewfield.PerformClick()
        Edit(C.PropertyGrid1, "F17_Size", New Drawing.Size(14, 1))
        Edit(C.PropertyGrid1, "F19_Horizantal", "2.Right")
        Edit(C.PropertyGrid1, "F43_Table", "Sales_Header")
        Edit(C.PropertyGrid1, "F44_Field", "NetAmount")
        Edit(C.PropertyGrid1, "F21_DataType", "Number")
        Edit(C.PropertyGrid1, "F22_DecimalPlace", "2")
        Pick(C.TreeView, "BODY")
        C.CMINewline.PerformClick()
        Pick(C.TreeView, "BODY", "Line1")
        C.CMINewfield.PerformClick()
        ' In the body, the 20-wide product name and the 12-wide right-aligned amount take 32 of
        ' the 37 columns.
        Edit(C.PropertyGrid1, "F17_Size", New Drawing.Size(20, 1))
        Edit(C.PropertyGrid1, "F44_Field", "Product")
        Edit(C.PropertyGrid1, "F45_Table_I", "Master_Product")
        Edit(C.PropertyGrid1, "F46_Field_I", "ID")
        Edit(C.PropertyGrid1, "F47_Show_I", "Name")
        C.CMINewfield.PerformClick()
        Edit(C.PropertyGrid1, "F17_Size", New Drawing.Size(12, 1))
        Edit(C.PropertyGrid1, "F19_Horizantal", "2.Right")
        Edit(C.PropertyGrid1, "F44_Field", "NetAmount")
        Edit(C.PropertyGrid1, "F21_DataType", "Number")
        Edit(C.PropertyGrid1, "F22_DecimalPlace", "2")
        Edit(C.PropertyGrid1, "F38_Sort", "Asc")
        Return Val(General_Class.SingleObject("Select ID From CUI_Page_Settings Where BillName=@N", "@N", Name))
    End Function

    ' ---- J14 ----
    <Test>
    Public Sub J14_GraphicalDesigner_BillLinesAndFieldsMadeThroughTheMenusAndGrid_AreSaved()
        ' Dialogs are reset first, so the closing check sees only dialogs from this test.
        Dialogs.Reset()
        Dim ID = Design_Gui(K & "G14", 10)
        Dim Page = Table("Select BillFor,Tables,BaseTable,BaseField,PrinterName,PaperRows,PaperType,Width,Height From GUI_Page_Settings Where ID=@ID", "@ID", ID)
        ' Page rows and type, and the 800x600 size, are values the test does not set here.
        ' PrinterName is the "PDF" entered in the grid.
        Assert.That(Page.Rows(0).ItemArray.Select(Function(x) x.ToString), Iz.EqualTo({Kind, "Sales_Body+Sales_Header+Master_Product", "Sales_Body", "VNo", "PDF", "10", "Standard", "800", "600"}))
        Dim Lines = Table("Select LineHead,LineName,OnPage,Width From GUI_Line_Settings Where Bill_ID=@ID Order By ID", "@ID", ID)
        ' Each line is 750 wide. The header prints only on the first page and the footer only on
        ' the last; the body line has OnPage All.
        Assert.That(Lines.Rows.Cast(Of DataRow).Select(Function(r) String.Join("/", r.ItemArray)), Iz.EqualTo({"HEADER/Line1/First/750", "BODY/Line1/All/750", "FOOTER/Line1/Last/750"}))
        Dim Fields = Table("Select L.LineHead,F.FieldName,F.Width,F.BaseTable,F.BaseField,F.Table1,F.Show1,F.DataType,F.Prefix From GUI_Field_Settings F Join GUI_Line_Settings L On L.ID=F.Line_ID Where F.Bill_ID=@ID Order By F.ID", "@ID", ID)
        ' Fields are ordered by ID, in creation order. Lookup columns that are not set read as
        ' empty between the slashes.
        Assert.That(Fields.Rows.Cast(Of DataRow).Select(Function(r) String.Join("/", r.ItemArray)), Iz.EqualTo({
            "HEADER/Field1/750/Sales_Header/VNo///Text/BILL ", "BODY/Field1/400/Sales_Body/Product/Master_Product/Name/Text/",
            "BODY/Field2/350/Sales_Body/NetAmount///Number/", "FOOTER/Field1/750/Sales_Header/NetAmount///Number/Rupees "}))
        ' a rename to a name the line has is refused: the grid shows the stored name, the next edit keeps it
        Dim G = Gui()
        RenameRefused(G.TreeView, G.PropertyGrid1, "GUI")
        ' "rror" matches both "Error" and "error" in any dialog recorded.
        Assert.That(Dialogs.Seen.Where(Function(x) x.Contains("rror")), Iz.Empty)
    End Sub

    ' ---- J15 ----
    <Test>
    Public Sub J15_GraphicalOutput_TheSavedVoucherPrintsThroughTheLayout()
        Dialogs.Reset()
        Dim ID = Design_Gui(K & "G15", 10)
        Dim G = Gui()
        ' The root is selected and the picker answered before Open bill, which shows the bill
        ' list.
        Pick(G.TreeView)
        PickBill(K & "G15")
        G.CMIOpenbill.PerformClick()
        ' The voucher number box chooses which voucher the opened layout prints.
        G.TVNo.Text = VNo
        ' The PDFs already present are noted, so Printed reads only the new one.
        Dim Before = Pdfs()
        Click(G.PRINTING)
        Dim Pages = Printed(Before)
        ' Two body rows fit within the 10 rows per page, so the whole voucher prints on one page.
        Assert.That(Pages.Length, Iz.EqualTo(1))
        StringAssert.Contains("BILL " & VNo, Pages(0))
        ' The regex expects the product name, one or more spaces, then the amount. The dot is
        ' escaped.
        StringAssert.IsMatch(Oil & " +1000\.25", Pages(0))
        StringAssert.IsMatch(Oil & " +234\.25", Pages(0))
        StringAssert.Contains("Rupees One Thousand Two Hundred Thirty Four Only", Pages(0))
        Click(G.Preview)
        Dim Preview = G.PREVIEWPANEL.Controls.OfType(Of PrintPreviewControl).Single()
        ' The preview is hosted in the designer's panel and uses the same PrintDocument as
        ' printing.
        Assert.That(Preview.Document, Iz.SameAs(G.PrintDocument1))
        Click(G.PreviewOnTab)
        ' Preview on tab puts the main window's preview object as the first control of its main
        ' panel.
        Assert.That(Main().MainPanel.Controls(0), Iz.SameAs(Main().PreviewTABOBject))
        ' The tab's preview is closed so it does not stay in the main window for later tests.
        Main().PreviewTABOBject.Close()
        Assert.That(Dialogs.Seen.Where(Function(x) x.Contains("rror")), Iz.Empty)
    End Sub

    ' ---- J16 ----
    <Test>
    Public Sub J16_CharacterDesigner_BillLinesAndFieldsMadeThroughTheMenusAndGrid_AreSaved()
        Dialogs.Reset()
        Dim ID = Design_Cui(K & "C16")
        Dim Page = Table("Select BillFor,Tables,BaseTable,BaseField,PrinterName,Width,MLeft,MTop,MRight,MBottom,PaperType,PaperRows From CUI_Page_Settings Where ID=@ID", "@ID", ID)
        ' The printer is stored as the name "Printer1", which the PRINTER1 setting resolves to
        ' PDF. Rows, margins and paper type come from the grid edits and the designer.
        Assert.That(Page.Rows(0).ItemArray.Select(Function(x) x.ToString), Iz.EqualTo({Kind, "Sales_Body+Sales_Header+Master_Product", "Sales_Body", "VNo", "Printer1", "40", "2", "1", "1", "1", "Standard", "15"}))
        Dim Lines = Table("Select LineHead,LineName,Border,BorderStyle,Width From CUI_Line_Settings Where Bill_ID=@ID Order By ID", "@ID", ID)
        ' Line1 shows the double-line border. The lines without a border keep the DrawLine style,
        ' and every line is 37 wide.
        Assert.That(Lines.Rows.Cast(Of DataRow).Select(Function(r) String.Join("/", r.ItemArray)), Iz.EqualTo({"HEADER/Line1/True/DrawDoubleLine/37", "HEADER/Line2/False/DrawLine/37", "BODY/Line1/False/DrawLine/37"}))
        Dim Fields = Table("Select L.LineName,F.FieldName,F.Width,F.Horizantal,F.BaseTable,F.BaseField,F.Table1,F.Show1,F.DataType From CUI_Field_Settings F Join CUI_Line_Settings L On L.ID=F.Line_ID Where F.Bill_ID=@ID Order By F.ID", "@ID", ID)
        ' Fields not given an alignment read "0.Left". The two header fields come first because
        ' they were created first.
        Assert.That(Fields.Rows.Cast(Of DataRow).Select(Function(r) String.Join("/", r.ItemArray)), Iz.EqualTo({
            "Line2/Field1/12/0.Left/Sales_Header/VNo///Text", "Line2/Field2/14/2.Right/Sales_Header/NetAmount///Number",
            "Line1/Field1/20/0.Left/Sales_Body/Product/Master_Product/Name/Text", "Line1/Field2/12/2.Right/Sales_Body/NetAmount///Number"}))
        ' a rename to a name the line has is refused: the grid shows the stored name, the next edit keeps it
        Dim C = Cui()
        RenameRefused(C.TreeView, C.PropertyGrid1, "CUI")
        ' the bill duplicated under a name with an apostrophe: the copy has its three lines
        Pick(C.TreeView) : NewBill(K & "C16'D", Kind)
        C.CMIDuplicateBill.PerformClick()
        Assert.That(Rows("Select Count(*) From CUI_Line_Settings L Join CUI_Page_Settings P On P.ID=L.Bill_ID Where P.BillName=@N", "@N", K & "C16'D"), Iz.EqualTo({"3"}))
        ' the header lines moved down and up on the opened bill: rows swapped, tree and preview in the new order
        Dim Order = Function() Rows("Select LineName From CUI_Line_Settings Where Bill_ID=@B And LineHead='HEADER' Order By ID", "@B", ID)
        ' The tree is compared as Tag/Text pairs against ID/LineName ordered by name. This checks
        ' that each node is bound to its row after the move.
        Dim Shown = Function() C.TreeView.Nodes(0).Nodes("HEADER").Nodes.Cast(Of TreeNode).Select(Function(n) n.Tag & "/" & n.Text)
        Pick(C.TreeView) : PickBill(K & "C16")
        C.CMIOpenbill.PerformClick()
        ' the table picker cancelled: the base table is still picked from the page's tables
        Dim Root As GridItem = C.PropertyGrid1.SelectedGridItem
        Do While Root.Parent IsNot Nothing : Root = Root.Parent : Loop
        Dim Picker = Find(Root, "P19_Table"), Base = Find(Root, "P20_BaseTable")
        ' Cancel is registered before the picker's standard values are asked for, because asking
        ' opens the table picker dialog.
        Dialogs.Answer(Sub(f) f.DialogResult = DialogResult.Cancel)
        Picker.PropertyDescriptor.Converter.GetStandardValues(CType(Picker, ComponentModel.ITypeDescriptorContext))
        ' After the cancel, the base-table list still offers Sales_Body from the page's stored
        ' tables.
        Assert.That(Base.PropertyDescriptor.Converter.GetStandardValues(CType(Base, ComponentModel.ITypeDescriptorContext)), Has.Member("Sales_Body"))
        Pick(C.TreeView, "HEADER") : Pick(C.TreeView, "HEADER", "Line1")
        C.CMILMovedown.PerformClick()
        Assert.That(Order(), Iz.EqualTo({"Line2", "Line1"}))
        Assert.That(Shown(), Iz.EqualTo(Rows("Select ID,LineName From CUI_Line_Settings Where Bill_ID=@B And LineHead='HEADER' Order By LineName", "@B", ID)))
        C.TVNo.Text = VNo
        Click(C.Preview)
        StringAssert.Contains(VNo, C.PRINTTEXT.Text.Replace(vbCrLf, vbLf).Split(vbLf)(1))
        Pick(C.TreeView, "HEADER", "Line2")
        C.CMILMoveup.PerformClick()
        Assert.That(Order(), Iz.EqualTo({"Line1", "Line2"}))
        Assert.That(Shown(), Iz.EqualTo(Rows("Select ID,LineName From CUI_Line_Settings Where Bill_ID=@B And LineHead='HEADER' Order By LineName", "@B", ID)))
        ' move-down on the tree's last node, the footer's one line, changes nothing
        Pick(C.TreeView, "FOOTER") : C.CMINewline.PerformClick()
        Pick(C.TreeView, "FOOTER", "Line1")
        C.CMILMovedown.PerformClick()
        ' The footer still has only its Line1 after move-down.
        Assert.That(Rows("Select LineName From CUI_Line_Settings Where Bill_ID=@B And LineHead='FOOTER'", "@B", ID), Iz.EqualTo({"Line1"}))
        Assert.That(Dialogs.Seen.Where(Function(x) x.Contains("rror")), Iz.Empty)
    End Sub

    ' ---- J17 ----
    <Test>
    Public Sub J17_CharacterOutput_TheSavedVoucherPreviewsAndPrintsAsText()
        Dialogs.Reset()
        Design_Cui(K & "C17")
        Dim C = Cui()
        Pick(C.TreeView)
        ' Same answer as PickBill, written out in full here.
        Dialogs.Answer(Sub(f)
                           With DirectCast(f, Searchvoucher)
                               .BillList.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("BillName").Value.ToString = K & "C17").Selected = True
                               .OK_Button.PerformClick()
                           End With
                       End Sub)
        C.CMIOpenbill.PerformClick()
        C.TVNo.Text = VNo
        Click(C.Preview)
        Dim Text = C.PRINTTEXT.Text.Replace(vbCrLf, vbLf).Split(vbLf)
        StringAssert.Contains(VNo, Text(2))
        StringAssert.Contains("1234.50", Text(2))
        ' Exactly two lines name the product, one for each body row.
        Assert.That(Text.Count(Function(l) l.Contains(Oil)), Iz.EqualTo(2))
        Dim Before = Pdfs()
        Click(C.PRINTING)
        Dim Pages = Printed(Before)
        StringAssert.IsMatch(VNo & " +1234\.50", Pages(0))
        StringAssert.IsMatch(Oil & " +1000\.25", Pages(0))
        ' "rinter" also catches any printer message, since this layout prints through Printer1.
        Assert.That(Dialogs.Seen.Where(Function(x) x.Contains("rror") Or x.Contains("rinter")), Iz.Empty)
    End Sub

    ' ---- J18 ----
    <Test>
    Public Sub J18_SettingsScreens_ListBothLayoutsAndPreviewTheVoucher()
        Dialogs.Reset()
        Design_Gui(K & "G18", 10)
        Design_Cui(K & "C18")
        Main().BL_GUI_SETTINGS.PerformClick()
        Dim SG = CyneRen.My.MyProject.Forms.frmSET_GUI_BILL
        Click(SG.BTN_DEFAULT_BILL)
        ' The settings list groups layouts by kind, with the group text in upper case. Single
        ' throws if the kind appears twice or not at all.
        Dim Group = SG.AC.Elements.Cast(Of DevExpress.XtraBars.Navigation.AccordionControlElement).Single(Function(x) x.Text = Kind.ToUpper)
        ' StartsWith is used because the element text can carry a suffix after the name, such as
        ' "(Default)".
        Dim Layout = Group.Elements.Cast(Of DevExpress.XtraBars.Navigation.AccordionControlElement).Single(Function(x) x.Text.StartsWith(K & "G18"))
        ' The voucher-number answer is registered before the layout click that asks for it.
        InputText(VNo)
        SG.AC.PerformClick(Layout)
        Dim Preview = SG.PanelControl1.Controls.OfType(Of frmPreviewdialog).Single()
        Assert.That(Preview.LVNo.Text, Iz.EqualTo(VNo))
        ' The settings preview shows the graphical designer's PrintDocument.
        Assert.That(Preview.PrintPreviewControl1.Document, Iz.SameAs(CyneRen.My.MyProject.Forms.GUI_Voucher.PrintDocument1))
        Dim Before = Pdfs()
        Preview.BTNPrint.PerformClick()
        StringAssert.Contains("BILL " & VNo, Printed(Before)(0))
        Main().BL_CUI_SETTINGS.PerformClick()
        Dim SC = CyneRen.My.MyProject.Forms.frmSET_CUI_BILL
        Click(SC.BTN_DEFAULT_BILL)
        Dim CLayout = SC.AC.Elements.Cast(Of DevExpress.XtraBars.Navigation.AccordionControlElement).Single(Function(x) x.Text = Kind.ToUpper).Elements.Cast(Of DevExpress.XtraBars.Navigation.AccordionControlElement).Single(Function(x) x.Text.StartsWith(K & "C18"))
        InputText(VNo)
        SC.AC.PerformClick(CLayout)
        ' The character settings show the stored printer name next to the printer it resolves to.
        Assert.That({SC.Printername.Text, SC.Printertext.Text}, Iz.EqualTo({"Printer1", "PDF"}))
        StringAssert.Contains(Oil, SC.PRINTTEXT.Text)
        Before = Pdfs()
        ' LabelControl1 is the print control here, clicked through Click because it is not a
        ' Button.
        Click(SC.LabelControl1)
        StringAssert.IsMatch(VNo & " +1234\.50", Printed(Before)(0))
        Assert.That(Dialogs.Seen.Where(Function(x) x.Contains("rror") Or x.Contains("rinter")), Iz.Empty)
        ' a layout made with no kind: the list tells why it stops
        Dim G = Gui()
        ' The kind is left empty for this layout.
        Pick(G.TreeView) : NewBill(K & "G18E", "")
        G.CMINewbill.PerformClick()
        Main().BL_GUI_SETTINGS.PerformClick()
        Click(SG.BTN_DEFAULT_BILL)
        ' Listing now stops with a message that contains "Bill Layouts".
        Assert.That(Dialogs.Seen, Has.Some.Contains("Bill Layouts"))
        ' The kindless layout is deleted at once, so later settings lists in this fixture run
        ' without it.
        Exec("Delete From GUI_Page_Settings Where BillName=@N", "@N", K & "G18E")
    End Sub

    <Test>
    Public Sub J14_GraphicalDesigner_DuplicateReplaceDeleteCopyPasteMoveExportImport()
        Dialogs.Reset()
        Dim ID = Design_Gui(K & "G19", 10)
        Dim G = Gui()
        ' Each line gives head/name/field count, ordered by head then name, for example
        ' "BODY/Line1/2". Left Join keeps lines that have no fields, which show a count of 0.
        Dim LinesOf = Function(B As Integer) Rows("Select L.LineHead,L.LineName,Count(F.ID) From GUI_Line_Settings L Left Join GUI_Field_Settings F On F.Line_ID=L.ID Where L.Bill_ID=@B Group By L.LineHead,L.LineName Order By L.LineHead,L.LineName", "@B", B)
        ' duplicate with find/replace, then replace in the copy and delete it
        Pick(G.TreeView)
        ' Three answers are queued in dialog order: the new name and kind, then the text to find
        ' ("BILL "), then its replacement ("INV ").
        NewBill(K & "G19'D", Kind) : InputText("BILL ") : InputText("INV ")
        G.CMIDuplicateBill.PerformClick()
        Dim Copy As Integer = Val(General_Class.SingleObject("Select ID From GUI_Page_Settings Where BillName=@N", "@N", K & "G19'D"))
        Assert.That(LinesOf(Copy), Iz.EqualTo(LinesOf(ID)))
        ' In the copy, the voucher-number field's prefix "BILL " became "INV ".
        Assert.That(Rows("Select Prefix From GUI_Field_Settings Where Bill_ID=@B And BaseField='VNo'", "@B", Copy), Iz.EqualTo({"INV "}))
        PickBill(K & "G19'D")
        G.CMIOpenbill.PerformClick()
        ' The queued answers are the find text, then the replacement, then Yes to confirm, in the
        ' order the replace command asks.
        InputText("Sales_Body") : InputText("Purchase_Body") : Yes()
        G.CMIReplace.PerformClick()
        Assert.That(Rows("Select BaseTable From GUI_Page_Settings Where ID=@B", "@B", Copy), Iz.EqualTo({"Purchase_Body"}))
        G.CMIDeletebill.PerformClick()
        ' Union All of the copy's line rows and its page row being empty shows the delete removed
        ' both.
        Assert.That(Rows("Select ID From GUI_Line_Settings Where Bill_ID=@B Union All Select ID From GUI_Page_Settings Where ID=@B", "@B", Copy), Iz.Empty)
        ' copy the body line into the footer, move it up, delete its fields and itself
        Pick(G.TreeView)
        PickBill(K & "G19")
        G.CMIOpenbill.PerformClick()
        Pick(G.TreeView, "BODY")
        Pick(G.TreeView, "BODY", "Line1")
        G.CMICopyline.PerformClick()
        Pick(G.TreeView, "FOOTER")
        ' Pasting into the footer adds the copied line and its two fields as Line2.
        G.CMIPasteline.PerformClick()
        Assert.That(LinesOf(ID), Has.Member("FOOTER/Line2/2"))
        Pick(G.TreeView, "FOOTER")
        Pick(G.TreeView, "FOOTER", "Line2")
        ' Moving up swaps the names stored on the rows: the copy becomes Line1. The tree still
        ' lists the nodes as Line1, Line2.
        G.CMILMoveup.PerformClick()
        Assert.That(LinesOf(ID), Has.Member("FOOTER/Line1/2"))
        Assert.That(G.TreeView.Nodes(0).Nodes("FOOTER").Nodes.Cast(Of TreeNode).Select(Function(n) n.Text), Iz.EqualTo({"Line1", "Line2"}))
        Pick(G.TreeView, "FOOTER", "Line1")
        G.CMILMovedown.PerformClick()
        Assert.That(LinesOf(ID), Has.Member("FOOTER/Line2/2"))
        Assert.That(G.TreeView.Nodes(0).Nodes("FOOTER").Nodes.Cast(Of TreeNode).Select(Function(n) n.Text), Iz.EqualTo({"Line1", "Line2"}))
        Pick(G.TreeView, "FOOTER", "Line2")
        ' The copy is moved back to Line1 so that it, and not the original footer line, is deleted
        ' below.
        G.CMILMoveup.PerformClick()
        Pick(G.TreeView, "FOOTER", "Line1")
        For Each F In {"Field1", "Field2"}
            ' Each delete asks for confirmation, so Yes is queued before each command.
            Pick(G.TreeView, "FOOTER", "Line1", F) : Yes()
            G.CMIDeletefield.PerformClick()
        Next
        Pick(G.TreeView, "FOOTER", "Line1") : Yes()
        G.CMIDeleteline.PerformClick()
        ' Only the original footer line is left, renamed Line2, with its one field.
        Assert.That(LinesOf(ID), Iz.EqualTo({"BODY/Line1/2", "FOOTER/Line2/1", "HEADER/Line1/1"}))
        ' export the layout to a script and import it back under another name
        Dim Script = IO.Path.Combine(IO.Path.GetTempPath(), K & ".sql")
        ' The bill picker answer and the save-dialog answer are both queued before the export, in
        ' the order the export asks.
        PickBill(K & "G19") : FileName(Script)
        G.CMIExportto.PerformClick()
        ' The script holds the "#NBName#" and "#Billfor#" placeholders in place of the layout's
        ' name and kind.
        Assert.That(IO.File.ReadAllText(Script), Does.Contain("#NBName#").And.Contains("#Billfor#"))
        ' For the import, the new name and kind are asked first, then the file to open.
        NewBill(K & "G19I", Kind) : FileName(Script)
        G.CMIImportfrom.PerformClick()
        Dim Imported As Integer = Val(General_Class.SingleObject("Select ID From GUI_Page_Settings Where BillName=@N", "@N", K & "G19I"))
        ' The imported layout has the same lines and field counts as the exported one.
        Assert.That(LinesOf(Imported), Iz.EqualTo(LinesOf(ID)))
        Assert.That(Dialogs.Seen.Where(Function(x) x.Contains("rror")), Iz.Empty)
    End Sub

    ' ---- rules ----
    <Test>
    Public Sub Rule_AmountInWords_WholeRupeesIndianStyle_DigitsForTextBills()
        ' The decimals are dropped, so "123.75" gives the words for 123.
        Assert.That(CyneRen.My.MyProject.Forms.GUI_Voucher.NumberToWord("123.75", ""), Iz.EqualTo("One Hundred Twenty Three"))
        ' The grouping is Indian: 1234567 is read as 12 lakh, 34 thousand and 567.
        Assert.That(General_Class.NumToWord(1234567, ""), Iz.EqualTo("Twelve Lakh Thirty Four Thousand Five Hundred Sixty Seven"))
        ' The second argument chooses the language; "TAMIL" gives the expected string.
        Assert.That(General_Class.NumToWord(21, "TAMIL"), Iz.EqualTo("இருபத்து ஒன்று"))
        Using Fresh As New CUI_Voucher
            ' The character designer's version spells each digit and the point, and ends in a
            ' space.
            Assert.That(Fresh.NumToWord("10.5"), Iz.EqualTo("One Zero . Five "))
        End Using
    End Sub

    <Test>
    Public Sub Rule_TextPage_FieldsByWidthAndAlignmentInsideMargins_BorderLine_RowsPaddedToThePage()
        Dialogs.Reset()
        Design_Cui(K & "C20")
        ' The layout is rendered as text for the voucher. Trailing newlines are trimmed before
        ' splitting into lines.
        Dim Lines = General_Class.Set_Print_CUIReportInfo(K & "C20", VNo, True).Replace(vbCrLf, vbLf).TrimEnd(vbLf).Split(vbLf)
        ' The expected lines are: the top-margin row, then 2 spaces, 37 "=" and 1 space (40 in
        ' all), then the header of 2 + 12 + 14 = 28 characters padded to 40.
        Dim Expected As New List(Of String) From {Space(40), "  " & New String("="c, 37) & " ",
            ("  " & VNo.PadRight(12) & "1234.50".PadLeft(14)).PadRight(40),
            ("  " & Oil.PadRight(20) & "234.25".PadLeft(12)).PadRight(40), ("  " & Oil.PadRight(20) & "1000.25".PadLeft(12)).PadRight(40)}
        ' Rows 0 to 4 are followed by 13 + 1 blank rows of 40 spaces, 19 lines in all.
        Expected.AddRange(Enumerable.Repeat(Space(40), 13 + 1))
        Assert.That(Lines, Iz.EqualTo(Expected))
    End Sub

    <Test>
    Public Sub Rule_StandardBill_PagesOfPaperRows_FirstAndLastLines_BodilessBillOnePage()
        Dialogs.Reset()
        ' One body row per page puts each of the two body rows on its own page.
        Dim ID = Design_Gui(K & "G21", 1)
        ' The words field's prefix is set to "TAMIL". The check on the second page shows that this
        ' prefix is not printed as text.
        Exec("Update GUI_Field_Settings Set Prefix='TAMIL' Where Bill_ID=@B And Numbertoword=1", "@B", ID)
        Dim Before = Pdfs()
        ' This prints directly through the designer for the voucher and layout ID, with no dialogs
        ' involved.
        CyneRen.My.MyProject.Forms.GUI_Voucher.PRINT(VNo, ID, "PRINT")
        Dim Pages = Printed(Before)
        Assert.That(Pages.Length, Iz.EqualTo(2))
        StringAssert.Contains("BILL " & VNo, Pages(0))
        ' The header line, OnPage First, is missing from the second page.
        StringAssert.DoesNotContain("BILL ", Pages(1))
        ' The ascending sort puts 234.25 on page 1 and 1000.25 on page 2.
        Assert.That({Pages(0).Contains("234.25"), Pages(1).Contains("1000.25")}, Iz.EqualTo({True, True}))
        StringAssert.DoesNotContain("TAMIL", Pages(1))
        ' The body's fields are deleted before its lines, since the fields are found through the
        ' line IDs.
        Exec("Delete From GUI_Field_Settings Where Line_ID In (Select ID From GUI_Line_Settings Where Bill_ID=@B And LineHead='BODY')", "@B", ID)
        Exec("Delete From GUI_Line_Settings Where Bill_ID=@B And LineHead='BODY'", "@B", ID)
        Before = Pdfs()
        CyneRen.My.MyProject.Forms.GUI_Voucher.PRINT(VNo, ID, "PRINT")
        ' With no body lines the bill still prints, on one page.
        Assert.That(Printed(Before).Length, Iz.EqualTo(1))
    End Sub

    <Test>
    Public Sub Rule_DefaultLayoutPerKind_GraphicalFirstThenCharacter_UnsetOnTheSettingsScreen()
        Dialogs.Reset()
        Dim DefKind = K & "DEF"
        ' Both layouts get the same new kind, so the default for that kind can be chosen between
        ' them.
        Design_Gui(K & "G22", 10, DefKind)
        Design_Cui(K & "C22", DefKind)
        Dim Before = Pdfs()
        General_Class.Set_PrintInfo(DefKind, VNo, False)
        ' With both layouts for the kind and False passed, the graphical layout prints, as its
        ' "BILL " prefix shows.
        StringAssert.Contains("BILL " & VNo, Printed(Before)(0))
        Main().BL_GUI_SETTINGS.PerformClick()
        Dim SG = CyneRen.My.MyProject.Forms.frmSET_GUI_BILL
        Click(SG.BTN_DEFAULT_BILL)
        Dim Layout = SG.AC.Elements.Cast(Of DevExpress.XtraBars.Navigation.AccordionControlElement).Single(Function(x) x.Text = DefKind.ToUpper).Elements(0)
        ' The graphical layout appears first in its kind's group, marked "(Default)".
        Assert.That(Layout.Text, Iz.EqualTo(K & "G22(Default)"))
        InputText(VNo)
        SG.AC.PerformClick(Layout)
        ' Yes is queued for the confirmation that UnSET_All_Bill shows. The voucher number above
        ' answers the layout click.
        Yes()
        Click(SG.UnSET_All_Bill)
        ' The graphical layout is no longer the default after the unset.
        Assert.That(General_Class.SingleObject("Select SetDefault From GUI_Page_Settings Where BillName=@N", "@N", K & "G22"), Iz.False)
        Before = Pdfs()
        General_Class.Set_PrintInfo(DefKind, VNo, True)
        ' With True and the graphical default cleared, the character layout prints, as its
        ' 37-character "=" border shows.
        StringAssert.Contains(New String("="c, 37), Printed(Before)(0))
        ' The character layout is also unset directly in the database, so the kind has no default
        ' layout left.
        Exec("Update CUI_Page_Settings Set SetDefault=0 Where BillName=@N", "@N", K & "C22")
        Before = Pdfs()
        General_Class.Set_PrintInfo(DefKind, VNo, False)
        ' With no default for the kind, the last dialog shown is the message asserted here.
        Assert.That(Dialogs.Seen.Last(), Iz.EqualTo("CyneRen OK "))
    End Sub

End Class
