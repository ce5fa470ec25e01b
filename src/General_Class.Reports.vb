''' <summary>The report viewers' part of the data layer.</summary>
Partial Module General_Class

    ''' <summary>
    ''' Saves a grid view's column layout as the GridAdjustment rows of GridName: one row per column in column order
    ''' (Display_at), with its field, width, visibility and caption. The viewers apply these rows by position.
    ''' </summary>
    Public Function Grid_Template_Update_Dev(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView, ByVal GridName As String) As Boolean
        If Not Cmd_Execute("Delete From GridAdjustment Where GridName=@GridName", "@GridName", GridName) Then Return False
        For I As Integer = 0 To View.Columns.Count - 1
            Dim Col = View.Columns(I)
            If Not Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at) Values(@GridName,@Field,@Width,@LabelName,@Visiblity,@Display_at)",
                               "@GridName", GridName, "@Field", Col.FieldName, "@Width", Col.Width, "@LabelName", Col.GetCaption(), "@Visiblity", Col.Visible.ToString, "@Display_at", I) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' The fields of a report's parameter layout (Reportbutton.AccessibleName = Rep_Dialog.Dia_String): "~"-separated
    ''' entries "field:Caption:Lookup:Condition", where field is quick, fromdate, todate, company, username or
    ''' textname1..textname9, Caption its label (the form's own when empty), Lookup the frmSEARCHDIALOG kind of its lookup and Condition that dialog's
    ''' AccessibleDescription (both optional). Keyed by field in lower case: {Caption, Lookup, Condition}.
    ''' </summary>
    Public Function Dia_Fields(ByVal Dia_String As String) As Dictionary(Of String, String())
        Dim Fields As New Dictionary(Of String, String())
        For Each Entry As String In (Dia_String & "").Split("~"c)
            Dim Part() As String = (Entry & ":::").Split(":"c)
            Dim Key As String = Part(0).Trim.ToLower
            If Key <> "" Then Fields(Key) = {Part(1).Trim, Part(2).Trim, Part(3)}
        Next
        Return Fields
    End Function

    ''' <summary>Opens the lookup of a report parameter (Dia_Fields entry); the picked name, or Nothing when there is no lookup or it is cancelled.</summary>
    Public Function Report_Lookup(ByVal Field() As String) As String
        If Field Is Nothing OrElse Field(1) = "" Then Return Nothing
        Using Search As New frmSEARCHDIALOG
            Search.Tag = Field(1)
            Search.AccessibleDescription = Field(2)
            If Search.ShowDialog = DialogResult.OK Then Return Search.SEARCHTXT.Text
        End Using
        Return Nothing
    End Function

End Module
