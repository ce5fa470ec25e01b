''' <summary>
''' The parameter dialog of MASTER_REPORT: From/To date and nine text slots, of which Dia_String (the report's
''' parameter layout, see General_Class.Dia_Fields) shows the listed ones with their captions and lookups.
''' </summary>
Public Class Rep_Dialog
    ''' <summary>
    ''' Load reads Dia_String once, so the caller must set it before showing the dialog.
    ''' </summary>
    Public Dia_String As String = ""
    Dim Fields As Dictionary(Of String, String())

    Public Sub New()
        InitializeComponent()
        ' The range starts on the first of the current month and ends today; on the 17th it covers
        ' the 1st to the 17th.
        Tfromdate.Value = New Date(Date.Today.Year, Date.Today.Month, 1)
        Ttodate.Value = Date.Today
    End Sub

    Private Sub Rep_Dialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Fields = General_Class.Dia_Fields(Dia_String)
        ' The dialog height starts at the button panel's and grows by each shown row, so the form
        ' fits only the listed fields.
        Dim Height As Integer = PButtons.Height
        For Each Row As Panel In {Pfromdate, Ptodate, Ptextname1, Ptextname2, Ptextname3, Ptextname4, Ptextname5, Ptextname6, Ptextname7, Ptextname8, Ptextname9}
            ' "Ptextname3" gives the key "textname3", which matches the Fields keys and the L,
            ' BTN_ and T control names in that row.
            Dim Key As String = Row.Name.Substring(1).ToLower
            Row.Visible = Fields.ContainsKey(Key)
            If Not Row.Visible Then Continue For
            Height += Row.Height
            ' Index 0 is the caption; an empty one keeps the label's designer text. Index 1 is the
            ' lookup, which also decides whether the button shows.
            If Fields(Key)(0) <> "" Then Row.Controls("L" & Key).Text = Fields(Key)(0)
            If Row.Controls.ContainsKey("BTN_" & Key) Then Row.Controls("BTN_" & Key).Visible = (Fields(Key)(1) <> "")
        Next
        ClientSize = New Size(ClientSize.Width, Height)
    End Sub

    Private Sub BTN_textname_Click(sender As Object, e As EventArgs) Handles BTN_textname1.Click, BTN_textname2.Click, BTN_textname3.Click, BTN_textname4.Click, BTN_textname5.Click, BTN_textname6.Click, BTN_textname7.Click, BTN_textname8.Click, BTN_textname9.Click
        Dim Key As String = sender.Name.ToString.Replace("BTN_", "").ToLower
        ' When the lookup returns Nothing, the text box keeps its value.
        Dim Pick As String = General_Class.Report_Lookup(If(Fields.ContainsKey(Key), Fields(Key), Nothing))
        If Pick IsNot Nothing Then sender.Parent.Controls("T" & Key).Text = Pick
    End Sub

    ''' <summary>F5 opens the field's lookup, Enter moves to the next field; Ctrl+O confirms the dialog.</summary>
    Private Sub Ttextname_KeyDown(sender As Object, e As KeyEventArgs) Handles Ttextname1.KeyDown, Ttextname2.KeyDown, Ttextname3.KeyDown, Ttextname4.KeyDown, Ttextname5.KeyDown, Ttextname6.KeyDown, Ttextname7.KeyDown, Ttextname8.KeyDown, Ttextname9.KeyDown, Tfromdate.KeyDown, Ttodate.KeyDown
        ' The date rows have no BTN_ control, so F5 does nothing there.
        If e.KeyCode = Keys.F5 AndAlso sender.Parent.Controls.ContainsKey("BTN_" & sender.Name.ToString.Substring(1)) Then
            CType(sender.Parent.Controls("BTN_" & sender.Name.ToString.Substring(1)), Button).PerformClick()
        ElseIf e.KeyCode = Keys.Enter Then
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub Rep_Dialog_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.O Then Me.DialogResult = DialogResult.OK
    End Sub

End Class
