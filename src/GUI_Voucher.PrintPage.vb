' Draws one page of a voucher whose whole layout is stored in database tables. The layout is a
' page-settings row for the bill, followed by HEADER, BODY and FOOTER lines from
' GUI_Line_Settings, and each line holds fields from GUI_Field_Settings. A running cursor starts
' at the page margins; each line is drawn at the cursor and then pushes it down by its height,
' while the fields inside a line are placed left to right by their widths. Header and footer field
' values come from Get_HeaderTable, and body fields are filled by name from each row of BodyTable.
' The form-level counters P_CPages and P_Rows carry the page number and the next body row from one
' PrintPage call to the next, and the end of the handler uses them to set HasMorePages.
Partial Public Class GUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' PrintDocument1 raises this once per printed page. Each call redraws the header and footer
    ''' and continues the body from where the previous call stopped, so a new print job depends on
    ''' P_CPages and P_Rows holding their starting values when it begins.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The loop counters are shared across sections. K first receives the header line's
        ' Condition result and is then reused as the field index. i is reused for splitting body
        ' text into lines and for padding the last page.
        Dim i, j, K, r As Integer
        Dim BR As System.Drawing.SolidBrush
        Dim P As System.Drawing.Pen
        Dim DT, MDT, DT1 As DataTable
        Dim FCond, T, LL1 As Integer
        Dim FLAG As Boolean
        Dim Dval As Object
        Dim LVAl As String
        ' These empty tables are placeholders only; each is replaced by the result of a settings
        ' query before it is read.
        DT = New DataTable
        MDT = New DataTable
        DT1 = New DataTable
        Dim PageN As Integer = 0
        Dim HBorder As Boolean = False
        Dim HBColor As Color = Color.White
        Dim HBorderStyle As String = ""
        Dim HBorderWidth As Integer = 0
        Dim HBackType As String = ""
        Dim HBorderColor As Color = Color.White
        Dim HBImage As Image = My.Resources.success
        Dim HHeight As Integer = 0
        Dim HWidth As Integer = 0
        Dim HMLeft As Integer = 0
        Dim HMRight As Integer = 0
        Dim HMTop As Integer = 0
        Dim HMBottom As Integer = 0
        Dim HShape As String = ""
        Dim HShapeX As Integer = 0
        Dim HShapeX1 As Integer = 0
        Dim HShapeY As Integer = 0
        Dim HShapeY1 As Integer = 0
        Dim Line As Integer = 0
        Dim L1 As Integer = 0
        Dim L2 As Integer = 0
        Dim BHeight As Integer = 0
        Dim BWidth As Integer = 0
        Dim BBorder As Boolean = False
        Dim BBColor As Color = Color.White
        Dim BBorderStyle As String = ""
        Dim BBorderWidth As Integer = 0
        Dim BBackType As String = ""
        Dim BBorderColor As Color = Color.White
        Dim BBImage As Image = My.Resources.success
        Dim Bill As String = ""
        Dim BShape As String = ""
        Dim BShapeX As Integer = 0
        Dim BShapeX1 As Integer = 0
        Dim BShapeY As Integer = 0
        Dim BShapeY1 As Integer = 0
        Dim BCondition As String = ""
        Dim L3 As Integer = 0
        Dim L4 As Integer = 0
        Dim F_ID As Integer = 0
        Dim FNAME As String = ""
        Dim Fname1 As String = ""
        Dim NFlag As Boolean = False
        Dim N_BackType As String = ""
        Dim N_BackColor As Color = Color.White
        Dim N_BackImage As Image = My.Resources.success
        Dim N_Border As Boolean = False
        Dim N_BorderColor As Color = Color.White
        Dim N_BorderStyle As String = ""
        Dim N_BorderWidth As Integer = 0
        Dim N_Height1 As Integer = 0
        Dim N_Width1 As Integer = 0
        Dim N_Height As Integer = 0
        Dim N_Width As Integer = 0
        Dim N_DecimalPlace As Integer = 0
        Dim N_DataType As String = ""
        Dim N_Point_X As Integer = 0
        Dim N_Numbertoword As String = ""
        Dim N_DateFormat As String = ""
        Dim N_Prefix As String = ""
        Dim N_Suffix As String = ""
        Dim N_Find1 As String = ""
        Dim N_Replace1 As String = ""
        Dim N_Find2 As String = ""
        Dim N_Replace2 As String = ""
        Dim N_Horizantal As String = ""
        Dim N_Wordwrap As Boolean = False
        Dim N_FontName As String = ""
        ' This is the default font. Each field replaces it through Draw_FontInfo before drawing
        ' its text.
        Dim BF1 As Font = New System.Drawing.Font("Times New Roman", 12, FontStyle.Regular)
        Dim N_Formula As Boolean = False
        Dim N_FormulaType As String = ""
        Dim N_FormulaExpression As String = ""
        Dim N_Functions As String = ""
        Dim N_PageTotal As String = ""
        Dim F_Bill As String = ""
        Dim N_BaseTable As String = ""
        Dim N_BaseField As String = ""
        Dim N_MTable1 As String = ""
        Dim N_MSField1 As String = ""
        Dim N_MShow1 As String = ""
        Dim N_MTable2 As String = ""
        Dim N_MSField2 As String = ""
        Dim N_MShow2 As String = ""
        Dim N_MTable3 As String = ""
        Dim N_MSField3 As String = ""
        Dim N_MShow3 As String = ""
        Dim N_MTable4 As String = ""
        Dim N_MSField4 As String = ""
        Dim N_MShow4 As String = ""
        Dim N_Condition As String = ""
        Dim Detail As String = ""
        Dim N_Shape As String = ""
        Dim N_ShapeX As Integer = 0
        Dim N_ShapeX1 As Integer = 0
        Dim N_ShapeY As Integer = 0
        Dim N_ShapeY1 As Integer = 0
        Dim a As Integer = 0
        Dim b As Integer = 0

        ' The page index is taken once, at the start. P_CPages increments made later in the body
        ' loop therefore do not change which P_Pages_List entry the header and footer OnPage tests
        ' read. P_Pages_List must hold an entry at this index whenever such a test runs.
        PageN = CInt(P_CPages)
        ' Single quotes are doubled so the bill id can sit inside a quoted SQL literal; for
        ' example O'B becomes O''B. The same escaping is applied to T_VNo in the Condition queries
        ' below.
        Dim SBillID As String = Replace(_PBillID, "'", "''")
        ' Loads the page-level settings for the bill: background, border, one optional shape,
        ' margins and the size of the page rectangle.
        DT = General_Class.Get_Datatable("Select ID as Bill_ID,BillFor,Shape,ShapeX,ShapeY,ShapeX1,ShapeY1,BackType,BackColor,BackImage,Border,BorderColor,BorderStyle,BorderWidth,MAll,MLeft,MRight,MTop,MBottom,Height,Width from Gui_Page_Settings Where ID='" & SBillID & "'")

        ' The loop accepts any number of matching rows. With more than one, each row paints over
        ' the previous one, and the last row's margins become the starting cursor.
        For i = 0 To DT.Rows.Count - 1
            ' Header Size
            HHeight = DT.Rows(i).Item("Height")
            HWidth = DT.Rows(i).Item("Width")
            HMRight = DT.Rows(i).Item("MRight")
            HMLeft = DT.Rows(i).Item("MLeft")
            ' MLeft and MTop become L1 and L2, the starting cursor for the first header line.
            HMTop = DT.Rows(i).Item("MTop")
            HMBottom = DT.Rows(i).Item("MBottom")

            ' Header Back Draw
            HBorder = DT.Rows(i).Item("Border")
            HBackType = DT.Rows(i).Item("BackType")
            HShape = DT.Rows(i).Item("Shape")
            HShapeX = DT.Rows(i).Item("ShapeX")
            HShapeY = DT.Rows(i).Item("ShapeY")
            HShapeX1 = DT.Rows(i).Item("ShapeX1")
            HShapeY1 = DT.Rows(i).Item("ShapeY1")
            ' BackType picks the fill. "Color" paints the page rectangle with the brush from
            ' Draw_BrushInfo, "Image" stretches the stored image into it, and any other value
            ' leaves the background untouched.
            If HBackType = "Color" Then
                BR = Draw_BrushInfo(DT.Rows(i).Item("BackColor"))
                e.Graphics.FillRectangle(BR, New Rectangle(0, 0, HWidth, HHeight))
            ElseIf HBackType = "Image" Then
                ' A null image is skipped. The Try swallows any failure from IsImage or Get_Image,
                ' so a bad stored image leaves a blank background and printing continues.
                If Not IsDBNull(DT.Rows(i).Item("BackImage")) Then
                    Try
                        If General_Class.IsImage(DT.Rows(i).Item("BackImage")) Then
                            e.Graphics.DrawImage(General_Class.Get_Image(DT.Rows(i).Item("BackImage")), New Rectangle(0, 0, HWidth, HHeight))
                        End If

                    Catch ex As Exception

                    End Try
                End If
            End If
            ' The border is drawn after the background, so it stays visible on top of a colour or
            ' image fill.
            If HBorder Then
                HBorderStyle = DT.Rows(i).Item("BorderStyle")
                HBorderWidth = DT.Rows(i).Item("BorderWidth")
                P = Draw_PenInfo(DT.Rows(i).Item("BorderColor"), HBorderWidth, HBorderStyle)
                e.Graphics.DrawRectangle(P, New Rectangle(0, 0, HWidth, HHeight))
            End If
            ' Page shapes use absolute page coordinates, and the four values mean different things
            ' per shape. Take ShapeX 10, ShapeY 20, ShapeX1 100 and ShapeY1 5: "Line" draws from
            ' (10,20) to (100,20), "Verticalline" draws from (10,20) down to (10,25), and
            ' "Rectangle" and "Ellipse" use a box at (10,20) sized 100 by 5.
            If HShape = "Line" Then
                HBorderStyle = DT.Rows(i).Item("BorderStyle")
                HBorderWidth = DT.Rows(i).Item("BorderWidth")
                P = Draw_PenInfo(DT.Rows(i).Item("BorderColor"), HBorderWidth, HBorderStyle)
                e.Graphics.DrawLine(P, HShapeX, HShapeY, HShapeX1, HShapeY)
            ElseIf HShape = "Verticalline" Then
                HBorderStyle = DT.Rows(i).Item("BorderStyle")
                HBorderWidth = DT.Rows(i).Item("BorderWidth")
                P = Draw_PenInfo(DT.Rows(i).Item("BorderColor"), HBorderWidth, HBorderStyle)
                e.Graphics.DrawLine(P, HShapeX, HShapeY, HShapeX, HShapeY + HShapeY1)
            ElseIf HShape = "Rectangle" Then
                HBorderStyle = DT.Rows(i).Item("BorderStyle")
                HBorderWidth = DT.Rows(i).Item("BorderWidth")
                P = Draw_PenInfo(DT.Rows(i).Item("BorderColor"), HBorderWidth, HBorderStyle)
                e.Graphics.DrawRectangle(P, New Rectangle(HShapeX, HShapeY, HShapeX1, HShapeY1))
            ElseIf HShape = "Ellipse" Then
                HBorderStyle = DT.Rows(i).Item("BorderStyle")
                HBorderWidth = DT.Rows(i).Item("BorderWidth")
                P = Draw_PenInfo(DT.Rows(i).Item("BorderColor"), HBorderWidth, HBorderStyle)
                e.Graphics.DrawEllipse(P, New Rectangle(HShapeX, HShapeY, HShapeX1, HShapeY1))
            ElseIf HShape = "FillEllipse" Then
                ' "FillEllipse" fills a box of the same form with the BackColor brush rather than
                ' outlining it.
                BR = Draw_BrushInfo(DT.Rows(i).Item("BackColor"))
                HBorderStyle = DT.Rows(i).Item("BorderStyle")
                HBorderWidth = DT.Rows(i).Item("BorderWidth")
                P = Draw_PenInfo(DT.Rows(i).Item("BorderColor"), HBorderWidth, HBorderStyle)
                e.Graphics.FillEllipse(BR, New Rectangle(HShapeX, HShapeY, HShapeX1, HShapeY1))
            End If
        Next


        ' Header lines are only rows flagged Visible = 1 for this bill. They are ordered by the
        ' server-side dbo.REMOVECHAR of LINENAME, and that order is the top-to-bottom stacking
        ' order on paper.
        MDT = General_Class.Get_Datatable(" Select ID as Line_ID,Height,Width,Condition,Border,BorderColor,BorderStyle,BorderWidth,Shape,ShapeX,ShapeY,ShapeX1,ShapeY1,BackType ,BackColor ,BackImage ,OnPage  From GUI_Line_Settings Where Visible =1 And LineHead ='HEADER' AND Bill_ID='" & SBillID & "'  Order By dbo.REMOVECHAR(LINENAME)")
        ' L1 stays fixed as the left edge for every line. L2 is the vertical cursor: it starts at
        ' the top margin and carries on through the body and footer sections.
        L1 = HMLeft
        L2 = HMTop
        ' Each header line is drawn at the current L2. The Condition query and the page filter
        ' below decide whether it is drawn and whether it takes vertical space.
        For j = 0 To MDT.Rows.Count - 1
            Line = MDT.Rows(j).Item("Line_ID")
            ' OnPage holds the page filter text that is checked below against the current
            ' P_Pages_List entry.
            Bill = MDT.Rows(j).Item("OnPage")
            BHeight = MDT.Rows(j).Item("Height")
            BWidth = MDT.Rows(j).Item("Width")
            BBorder = MDT.Rows(j).Item("Border")
            BBackType = MDT.Rows(j).Item("BackType")
            BShape = MDT.Rows(j).Item("Shape")
            BShapeX = MDT.Rows(j).Item("ShapeX")
            BShapeY = MDT.Rows(j).Item("ShapeY")
            BShapeX1 = MDT.Rows(j).Item("ShapeX1")
            BShapeY1 = MDT.Rows(j).Item("ShapeY1")

            Bill = MDT.Rows(j).Item("OnPage")
            'Conditional Case---------------------------------------------------------------
            If MDT.Rows(j).Item("Condition").ToString.ToLower.Contains("select") Then
                K = General_Class.SingleInteger(MDT.Rows(j).Item("Condition").ToString.Replace("#vno#", "'" & Replace(T_VNo, "'", "''") & "'"), False)
                If K = 0 Then
                    GoTo LL
                End If
            End If
            ' A line is drawn when the current page entry in P_Pages_List contains its OnPage
            ' text, when OnPage is "All", or whenever the paper type is "Roll". A line that fails
            ' this test is not drawn but still moves L2 down by its height.
            If P_Pages_List.Item(PageN).ToString.Contains(Bill) Or Bill = "All" Or _PPaperType = "Roll" Then
                ' The line background uses the rectangle at the cursor (L1, L2) with the line's
                ' own width and height, so lines are placed relative to the margins rather than to
                ' the page origin.
                If BBackType = "Color" Then
                    BR = Draw_BrushInfo(MDT.Rows(j).Item("BackColor"))
                    e.Graphics.FillRectangle(BR, New Rectangle(L1, L2, BWidth, BHeight))
                ElseIf BBackType = "Image" Then
                    If Not IsDBNull(MDT.Rows(j).Item("BackImage")) Then
                        Try
                            If General_Class.IsImage(MDT.Rows(j).Item("BackImage")) Then
                                e.Graphics.DrawImage(General_Class.Get_Image(MDT.Rows(j).Item("BackImage")), New Rectangle(L1, L2, BWidth, BHeight))
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If
                ' Border style, width and colour are read only when a border or shape needs a pen,
                ' and Draw_PenInfo turns them into that pen.
                If BBorder Then
                    BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                    BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                    P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                    e.Graphics.DrawRectangle(P, New Rectangle(L1, L2, BWidth, BHeight))
                End If
                ' Line shapes are placed relative to the line. ShapeX and ShapeY are shifted by
                ' the cursor, while ShapeX1 and ShapeY1 are used as stored: as the end x for
                ' "Line", and as the length or box size for the other shapes.
                BShapeX = BShapeX + L1
                BShapeY = BShapeY + L2
                If BShape = "Line" Then
                    BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                    BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                    P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                    e.Graphics.DrawLine(P, BShapeX, BShapeY, BShapeX1, BShapeY)
                ElseIf BShape = "Verticalline" Then
                    BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                    BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                    P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                    e.Graphics.DrawLine(P, BShapeX, BShapeY, BShapeX, BShapeY + BShapeY1)
                ElseIf BShape = "Rectangle" Then
                    BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                    BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                    P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                    e.Graphics.DrawRectangle(P, New Rectangle(BShapeX, BShapeY, BShapeX1, BShapeY1))
                ElseIf BShape = "Ellipse" Then
                    BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                    BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                    P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                    e.Graphics.DrawEllipse(P, New Rectangle(BShapeX, BShapeY, BShapeX1, BShapeY1))
                End If

                ' L3 is the field cursor across the line and L4 is the top edge shared by all its
                ' fields. Each field is drawn at (L3, L4), and then L3 moves right by that field's
                ' width.
                L3 = L1
                L4 = L2
                ' Loads the fields of this line, ordered by the server-side RemoveChar of
                ' FieldName; that order is the left-to-right order on paper.
                DT1 = General_Class.Get_Datatable("Select ID As Field_ID,FieldName,FieldType,Visible,Shape,ShapeX,ShapeY,ShapeX1,ShapeY1,BackType,BackColor,BackImage,Border,BorderColor,BorderStyle,BorderWidth,Height,Width,Direction,Horizantal,Vertical,DataType,DecimalPlace,Numbertoword,DateFormat,Prefix,Suffix,Find1,Replace1,Find2,Replace2,RemoveChar,WordWrap,FontColor,FontName,Formula,FormulaType,FormulaExpression ,Functions,PageTotal,OnPage,BaseTable,BaseField,Table1,Field1,Show1,Table2,Field2,Show2,Table3,Field3,Show3,Table4,Field4,Show4,Condition   From GUI_Field_Settings Where Bill_ID='" & SBillID & "' And Line_ID=" & Line & " Order By dbo.RemoveChar (FieldName)")
                For K = 0 To DT1.Rows.Count - 1
                    F_ID = DT1.Rows(K).Item("Field_ID")
                    F_Bill = DT1.Rows(K).Item("OnPage")
                    ' Height and Width set the field box, and Width is also the step L3 takes to
                    ' reach the next field.
                    N_Height1 = DT1.Rows(K).Item("Height")
                    N_Width1 = DT1.Rows(K).Item("Width")
                    N_Border = DT1.Rows(K).Item("Border")
                    N_BackType = DT1.Rows(K).Item("BackType")
                    N_Shape = DT1.Rows(K).Item("Shape")
                    N_ShapeX = DT1.Rows(K).Item("ShapeX")
                    N_ShapeY = DT1.Rows(K).Item("ShapeY")
                    N_ShapeX1 = DT1.Rows(K).Item("ShapeX1")
                    N_ShapeY1 = DT1.Rows(K).Item("ShapeY1")

                    ' The formula settings are passed through to Get_HeaderTable; this method does
                    ' not evaluate them itself.
                    N_Formula = DT1.Rows(K).Item("Formula")
                    N_FormulaType = DT1.Rows(K).Item("FormulaType")
                    N_FormulaExpression = DT1.Rows(K).Item("FormulaExpression")
                    N_Numbertoword = DT1.Rows(K).Item("Numbertoword")
                    ' Fields use the same page filter as lines, with their own OnPage value. A
                    ' field that fails it draws nothing, but L3 still advances by its width, so
                    ' the fields after it keep their columns.
                    If P_Pages_List.Item(PageN).ToString.Contains(F_Bill) Or F_Bill = "All" Or _PPaperType = "Roll" Then
                        If N_BackType = "Color" Then
                            BR = Draw_BrushInfo(DT1.Rows(K).Item("BackColor"))
                            e.Graphics.FillRectangle(BR, New Rectangle(L3, L4, N_Width1, N_Height1))
                        ElseIf N_BackType = "Image" Then
                            If Not IsDBNull(DT1.Rows(K).Item("BackImage")) Then
                                Try
                                    If General_Class.IsImage(DT1.Rows(K).Item("BackImage")) Then
                                        e.Graphics.DrawImage(General_Class.Get_Image(DT1.Rows(K).Item("BackImage")), New Rectangle(L3, L4, N_Width1, N_Height1))
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                        ' Field shapes are offset from the field's top-left corner, in the same
                        ' way that line shapes are offset from the line.
                        N_ShapeX = N_ShapeX + L3
                        N_ShapeY = N_ShapeY + L4
                        If N_Border Then
                            N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                            N_BorderWidth = DT1.Rows(K).Item("BorderWidth")
                            P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                            e.Graphics.DrawRectangle(P, New Rectangle(L3, L4, N_Width1, N_Height1))
                        End If
                        If N_Shape = "Line" Then
                            N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                            N_BorderWidth = DT1.Rows(K).Item("BorderWidth")
                            P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                            e.Graphics.DrawLine(P, N_ShapeX, N_ShapeY, N_ShapeX1, N_ShapeY)
                        ElseIf N_Shape = "Verticalline" Then
                            N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                            N_BorderWidth = DT1.Rows(K).Item("BorderWidth")
                            P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                            e.Graphics.DrawLine(P, N_ShapeX, N_ShapeY, N_ShapeX, N_ShapeY + N_ShapeY1)
                        ElseIf N_Shape = "Rectangle" Then
                            N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                            N_BorderWidth = DT1.Rows(K).Item("BorderWidth")
                            P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                            e.Graphics.DrawRectangle(P, New Rectangle(N_ShapeX, N_ShapeY, N_ShapeX1, N_ShapeY1))
                        ElseIf N_Shape = "Ellipse" Then
                            N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                            N_BorderWidth = DT1.Rows(K).Item("BorderWidth")
                            P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                            e.Graphics.DrawEllipse(P, New Rectangle(N_ShapeX, N_ShapeY, N_ShapeX1, N_ShapeY1))
                        ElseIf N_Shape = "FillEllipse" Then
                            BBorderStyle = DT1.Rows(K).Item("BorderStyle")
                            BBorderWidth = DT1.Rows(K).Item("BorderWidth")
                            BR = Draw_BrushInfo(DT1.Rows(K).Item("BackColor"))
                            e.Graphics.FillEllipse(BR, New Rectangle(N_ShapeX, N_ShapeY, N_ShapeX1, N_ShapeY1))
                        ElseIf N_Shape = "FillRectangle" Then
                            BBorderStyle = DT1.Rows(K).Item("BorderStyle")
                            BBorderWidth = DT1.Rows(K).Item("BorderWidth")
                            BR = Draw_BrushInfo(DT1.Rows(K).Item("BackColor"))
                            e.Graphics.FillRectangle(BR, New Rectangle(N_ShapeX, N_ShapeY, N_ShapeX1, N_ShapeY1))
                        End If
                        ' Text colour and font are loaded per field. BR is overwritten here, so a
                        ' fill brush used above never carries into the text.
                        BR = Draw_BrushInfo(DT1.Rows(K).Item("FontColor"))
                        BF1 = Draw_FontInfo(DT1.Rows(K).Item("FontName"))

                        ' Image fields ask Get_HeaderTable for their value with an empty
                        ' number-to-word argument. The value is stretched into the field box only
                        ' if IsImage accepts it.
                        If DT1.Rows(K).Item("DataType") = "Image" Then
                            Dval = Get_HeaderTable(F_ID, DT1.Rows(K).Item("DataType"), Val(DT1.Rows(K).Item("DecimalPlace")), DT1.Rows(K).Item("DateFormat"), DT1.Rows(K).Item("Prefix"), DT1.Rows(K).Item("Suffix"), DT1.Rows(K).Item("Find1"), DT1.Rows(K).Item("Replace1"), DT1.Rows(K).Item("Find2"), DT1.Rows(K).Item("Replace2"), N_Formula, N_FormulaType, N_FormulaExpression, "", PageN)
                            If General_Class.IsImage(Dval) Then
                                e.Graphics.DrawImage(General_Class.Get_Image(Dval), New Rectangle(L3, L4, N_Width1, N_Height1))
                            End If
                        Else
                            ' For number-to-word fields the value is fetched with an empty prefix
                            ' and suffix, so the bare number reaches NumberToWord. The stored
                            ' prefix is handed to NumberToWord as its second argument and is also
                            ' printed in front of the words with "TAMIL" removed. The suffix is
                            ' appended unchanged.
                            If N_Numbertoword Then
                                LVAl = Get_HeaderTable(F_ID, DT1.Rows(K).Item("DataType"), Val(DT1.Rows(K).Item("DecimalPlace")), DT1.Rows(K).Item("DateFormat"), "", "", DT1.Rows(K).Item("Find1"), DT1.Rows(K).Item("Replace1"), DT1.Rows(K).Item("Find2"), DT1.Rows(K).Item("Replace2"), N_Formula, N_FormulaType, N_FormulaExpression, N_Numbertoword, PageN)
                                Detail = DT1.Rows(K).Item("Prefix").ToString.Replace("TAMIL", "") & NumberToWord(LVAl, DT1.Rows(K).Item("Prefix")) & DT1.Rows(K).Item("Suffix")
                            Else
                                ' Other fields get their final display text from Get_HeaderTable.
                                ' It receives every formatting setting of the field: data type,
                                ' decimal places through Val, date format, prefix, suffix, two
                                ' find-and-replace pairs, the formula settings and the page index.
                                Detail = Get_HeaderTable(F_ID, DT1.Rows(K).Item("DataType"), Val(DT1.Rows(K).Item("DecimalPlace")), DT1.Rows(K).Item("DateFormat"), DT1.Rows(K).Item("Prefix"), DT1.Rows(K).Item("Suffix"), DT1.Rows(K).Item("Find1"), DT1.Rows(K).Item("Replace1"), DT1.Rows(K).Item("Find2"), DT1.Rows(K).Item("Replace2"), N_Formula, N_FormulaType, N_FormulaExpression, N_Numbertoword, PageN)
                            End If

                            ' The text is laid into the field box, with alignment and direction
                            ' taken from the Horizantal, Vertical and Direction settings through
                            ' Stringformat.
                            e.Graphics.DrawString(Detail, BF1, BR, New Rectangle(L3, L4, N_Width1, N_Height1), Stringformat(DT1.Rows(K).Item("Horizantal"), DT1.Rows(K).Item("Vertical"), DT1.Rows(K).Item("Direction")))
                        End If
                    End If
                    ' L3 advances after the visibility test, so columns stay aligned whether or
                    ' not each field printed. For example, fields 100, 80 and 120 wide starting at
                    ' L1 = 20 are placed at 20, 120 and 200.
                    L3 = L3 + N_Width1
                Next
            End If
            ' Lines that were drawn and lines that were filtered by page both reach this advance;
            ' only a failed Condition query jumps past it to LL.
            L2 = L2 + BHeight
LL:
        Next

        ' Body lines use the same selection as header lines, but this query has no Condition
        ' column, and the code below makes no OnPage test. Each body line is repeated once per
        ' data row.
        MDT = General_Class.Get_Datatable(" Select ID as Line_ID,Height,Width,Border,BorderColor,BorderStyle,BorderWidth,Shape,ShapeX,ShapeY,ShapeX1,ShapeY1,BackType ,BackColor ,BackImage ,OnPage  From GUI_Line_Settings Where Visible =1 And LineHead ='BODY' AND Bill_ID='" & SBillID & "'  Order By dbo.REMOVECHAR(LINENAME)")

        ' Each body line draws its own decorations once and then draws every remaining data row,
        ' one row per line height.
        For j = 0 To MDT.Rows.Count - 1

            Line = MDT.Rows(j).Item("Line_ID")
            Bill = MDT.Rows(j).Item("OnPage")
            BHeight = MDT.Rows(j).Item("Height")
            BWidth = MDT.Rows(j).Item("Width")
            BBorder = MDT.Rows(j).Item("Border")
            BBackType = MDT.Rows(j).Item("BackType")
            BShape = MDT.Rows(j).Item("Shape")
            BShapeX = MDT.Rows(j).Item("ShapeX")
            BShapeY = MDT.Rows(j).Item("ShapeY")
            BShapeX1 = MDT.Rows(j).Item("ShapeX1")
            BShapeY1 = MDT.Rows(j).Item("ShapeY1")

            ' The body line's background, border and shape are drawn once, at the cursor before
            ' its rows, and cover one line height. The rows that follow are not given their own
            ' line background.
            If BBackType = "Color" Then
                BR = Draw_BrushInfo(MDT.Rows(j).Item("BackColor"))
                e.Graphics.FillRectangle(BR, New Rectangle(L1, L2, BWidth, BHeight))
            ElseIf BBackType = "Image" Then
                If Not IsDBNull(MDT.Rows(j).Item("BackImage")) Then
                    Try
                        If General_Class.IsImage(MDT.Rows(j).Item("BackImage")) Then
                            e.Graphics.DrawImage(General_Class.Get_Image(MDT.Rows(j).Item("BackImage")), New Rectangle(L1, L2, BWidth, BHeight))
                        End If
                    Catch ex As Exception

                    End Try
                End If
            End If
            If BBorder Then
                BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                e.Graphics.DrawRectangle(P, New Rectangle(L1, L2, BWidth, BHeight))
            End If
            BShapeX = BShapeX + L1
            BShapeY = BShapeY + L2
            If BShape = "Line" Then
                BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                e.Graphics.DrawLine(P, BShapeX, BShapeY, BShapeX1, BShapeY)
            ElseIf BShape = "Verticalline" Then
                BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                e.Graphics.DrawLine(P, BShapeX, BShapeY, BShapeX, BShapeY + BShapeY1)
            ElseIf BShape = "Rectangle" Then
                BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                e.Graphics.DrawRectangle(P, New Rectangle(BShapeX, BShapeY, BShapeX1, BShapeY1))
            ElseIf BShape = "Ellipse" Then
                BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                e.Graphics.DrawEllipse(P, New Rectangle(BShapeX, BShapeY, BShapeX1, BShapeY1))
            End If
            ' Resets the field cursor to the line's left edge and the current top before the first
            ' row.
            L3 = L1
            L4 = L2

            ' Loads the fields for this body line. They are paired with BodyTable columns by
            ' position K, while each value is read from BodyTable by the field's name.
            DT1 = General_Class.Get_Datatable("Select ID As Field_ID,FieldName,FieldType,Shape,Visible,Shape,ShapeX,ShapeY,ShapeX1,ShapeY1,BackType,BackColor,BackImage,Border,BorderColor,BorderStyle,BorderWidth,Height,Width,Direction,Horizantal,Vertical,DataType,DecimalPlace,Numbertoword,DateFormat,Prefix,Suffix,Find1,Replace1,Find2,Replace2,RemoveChar,WordWrap,FontColor,FontName,Formula,FormulaType,FormulaExpression ,Functions,PageTotal,OnPage,BaseTable,BaseField,Table1,Field1,Show1,Table2,Field2,Show2,Table3,Field3,Show3,Table4,Field4,Show4,Condition   From GUI_Field_Settings Where Bill_ID='" & SBillID & "' And Line_ID=" & Line & " Order By dbo.RemoveChar (FieldName)")
            ' Without body data, the body section stops here, after this line's own decorations,
            ' and drawing continues with the footer at the current L2. P_CPages is not advanced on
            ' this path.
            If BodyTable Is Nothing Then
                Exit For
            ElseIf BodyTable.Rows.Count = 0 Then
                Exit For
            End If


            ' P_Rows is the first row not yet printed. Each page starts where the previous page
            ' stopped, so rows printed earlier are not drawn again.
            For r = CInt(P_Rows) To BodyTable.Rows.Count - 1
                ' FLAG records that a field with the SNO prefix has been seen in the current row.
                FLAG = False
                ' K covers column positions 0 through Columns.Count - 2, one field per position. A
                ' non-empty DT1 therefore needs at least that many rows, or DT1.Rows(K) throws.
                For K = 0 To BodyTable.Columns.Count - 2
                    ' With no fields configured, the row draws nothing, yet L2 still moves down by
                    ' the line height after this loop.
                    If DT1.Rows.Count = 0 Then

                    Else
                        F_Bill = DT1.Rows(K).Item("OnPage")

                        ' Body fields use the same OnPage page filter as header fields. A failed
                        ' test skips the drawing, but L3 still advances below.
                        If P_Pages_List.Item(PageN).ToString.Contains(F_Bill) Or F_Bill = "All" Or _PPaperType = "Roll" Then
                            F_ID = DT1.Rows(K).Item("Field_ID")

                            FNAME = DT1.Rows(K).Item("FieldName")
                            N_Prefix = DT1.Rows(K).Item("Prefix")
                            ' A prefix of "SNO", in any case, switches the lookup from FieldName
                            ' to the column named by the prefix text itself, so the field prints
                            ' that column.
                            If N_Prefix.ToUpper = "SNO" Then
                                FLAG = True
                                FNAME = N_Prefix
                            End If
                            If K = BodyTable.Columns.Count - 1 Then
                                If FLAG = False Then
                                    GoTo TT
                                End If
                            End If
                            F_Bill = DT1.Rows(K).Item("OnPage")
                            N_Height1 = DT1.Rows(K).Item("Height")
                            N_Width1 = DT1.Rows(K).Item("Width")
                            N_Shape = DT1.Rows(K).Item("Shape")
                            N_Border = DT1.Rows(K).Item("Border")
                            N_BackType = DT1.Rows(K).Item("BackType")
                            N_ShapeX = DT1.Rows(K).Item("ShapeX")
                            N_ShapeY = DT1.Rows(K).Item("ShapeY")
                            N_ShapeX1 = DT1.Rows(K).Item("ShapeX1")
                            N_ShapeY1 = DT1.Rows(K).Item("ShapeY1")

                            N_Formula = DT1.Rows(K).Item("Formula")
                            N_FormulaType = DT1.Rows(K).Item("FormulaType")
                            N_FormulaExpression = DT1.Rows(K).Item("FormulaExpression")
                            N_Numbertoword = DT1.Rows(K).Item("Numbertoword")
                            ' Each body cell's background, border and shape follow the header
                            ' rules and are drawn at (L3, L4) for the current row. Body cells
                            ' support only the Line, Verticalline, Rectangle and Ellipse shapes.
                            If N_BackType = "Color" Then
                                BR = Draw_BrushInfo(DT1.Rows(K).Item("BackColor"))
                                e.Graphics.FillRectangle(BR, New Rectangle(L3, L4, N_Width1, N_Height1))
                            ElseIf N_BackType = "Image" Then
                                If Not IsDBNull(DT1.Rows(K).Item("BackImage")) Then
                                    Try
                                        If General_Class.IsImage(DT1.Rows(K).Item("BackImage")) Then
                                            e.Graphics.DrawImage(General_Class.Get_Image(DT1.Rows(K).Item("BackImage")), New Rectangle(L3, L4, N_Width1, N_Height1))
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If
                            End If
                            N_ShapeX = N_ShapeX + L3
                            N_ShapeY = N_ShapeY + L4
                            If N_Border Then
                                N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                                N_BorderWidth = DT1.Rows(K).Item("BorderWidth")
                                P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                                e.Graphics.DrawRectangle(P, New Rectangle(L3, L4, N_Width1, N_Height1))
                            End If
                            If N_Shape = "Line" Then
                                N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                                N_BorderWidth = DT1.Rows(K).Item("BorderWidth")
                                P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                                e.Graphics.DrawLine(P, N_ShapeX, N_ShapeY, N_ShapeX1, N_ShapeY)
                            ElseIf N_Shape = "Verticalline" Then
                                N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                                N_BorderWidth = DT1.Rows(K).Item("BorderWidth")
                                P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                                e.Graphics.DrawLine(P, N_ShapeX, N_ShapeY, N_ShapeX, N_ShapeY + N_ShapeY1)
                            ElseIf N_Shape = "Rectangle" Then
                                N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                                N_BorderWidth = DT1.Rows(K).Item("BorderWidth")

                                P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                                e.Graphics.DrawRectangle(P, New Rectangle(N_ShapeX, N_ShapeY, N_ShapeX1, N_ShapeY1))
                            ElseIf N_Shape = "Ellipse" Then
                                N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                                N_BorderWidth = DT1.Rows(K).Item("BorderWidth")
                                P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                                e.Graphics.DrawEllipse(P, New Rectangle(N_ShapeX, N_ShapeY, N_ShapeX1, N_ShapeY1))
                            End If
                            BR = Draw_BrushInfo(DT1.Rows(K).Item("FontColor"))
                            BF1 = Draw_FontInfo(DT1.Rows(K).Item("FontName"))
                            ' Image cells take the raw value from the column named by FNAME and
                            ' draw it only when IsImage accepts it.
                            If DT1.Rows(K).Item("DataType") = "Image" Then
                                Dval = BodyTable.Rows(r)(FNAME)

                                If General_Class.IsImage(Dval) Then
                                    e.Graphics.DrawImage(General_Class.Get_Image(Dval), New Rectangle(L3, L4, N_Width1, N_Height1))

                                End If
                            Else
                                ' DBNull becomes an empty string; any other value is converted to
                                ' text by the assignment.
                                If Not IsDBNull(BodyTable.Rows(r)(FNAME)) Then
                                    Detail = BodyTable.Rows(r)(FNAME)
                                Else
                                    Detail = ""
                                End If

                                ' "#br#" markers become line breaks: they are turned into
                                ' backticks, the text is split on backticks, and the pieces are
                                ' rejoined with CRLF. "A#br#B#br#C" becomes the three lines A, B
                                ' and C. Text with no marker becomes "A" followed by one CRLF, and
                                ' a backtick already in the data also starts a new line.
                                Try
                                    Detail = Detail.Replace("#br#", "`")
                                    Dim arrDistinctValues() As String = Detail.Split("`"c)
                                    For i = 0 To arrDistinctValues.Length - 1
                                        If i = 0 Then
                                            Detail = arrDistinctValues(i) & vbCrLf
                                        ElseIf i = arrDistinctValues.Length - 1 Then
                                            Detail = Detail & arrDistinctValues(i)
                                        Else
                                            Detail = Detail & arrDistinctValues(i) & vbCrLf
                                        End If

                                    Next
                                Catch ex As Exception

                                End Try
                                ' The text is drawn in the cell box of the current row, with the
                                ' field's own alignment and direction.
                                e.Graphics.DrawString(Detail, BF1, BR, New Rectangle(L3, L4, N_Width1, N_Height1), Stringformat(DT1.Rows(K).Item("Horizantal"), DT1.Rows(K).Item("Vertical"), DT1.Rows(K).Item("Direction")))
                            End If
                        End If
                        ' L3 advances for every configured field position, whether printed or
                        ' filtered out, so columns line up from row to row.
                        L3 = L3 + N_Width1
                    End If
TT:
                Next
                ' After each row, the cursor drops by the body line height, and both field cursors
                ' return to the left edge for the next row.
                L2 = L2 + BHeight
                L3 = L1
                L4 = L2
                ' Only Standard paper breaks pages here; on Roll paper every row prints in one
                ' pass and the counters are left alone. T is (r + 1) mod _PPaperRows, the number
                ' of rows the current sheet holds past its last full block.
                If _PPaperType = "Standard" Then
                    T = 0
                    ' Math.DivRem returns the quotient and puts the remainder into T; only the
                    ' remainder is used.
                    Math.DivRem(r + 1, CInt(_PPaperRows), T)
                    ' The last-row check comes first, so a final row that also completes a sheet
                    ' ends the job here. Take _PPaperRows 10 and 25 rows: at r = 9 and r = 19, T =
                    ' 0, so P_Rows is set to 10 and then 20 and a page is counted. At r = 24, the
                    ' last row, T = 5, so L2 is pushed down 5 more row heights and the footer
                    ' lands where a full sheet would put it. With 20 rows, r = 19 takes this
                    ' branch with T = 0 and gets no padding.
                    If r >= BodyTable.Rows.Count - 1 Then
                        P_CPages += 1
                        If T <> 0 Then
                            LL1 = _PPaperRows - T
                            For i = 1 To LL1
                                L2 = L2 + BHeight
                            Next
                        End If
                        Exit For
                    ElseIf T = 0 Then
                        P_Rows = r + 1
                        P_CPages += 1
                        Exit For
                    End If
                End If
            Next
        Next

        ' Footer lines are fetched with a null Condition turned into an empty string, so the
        ' "select" test below sees text rather than DBNull.
        MDT = General_Class.Get_Datatable(" Select ID as Line_ID,Height,Width,Border,BorderColor,BorderStyle,BorderWidth,Shape,ShapeX,ShapeY,ShapeX1,ShapeY1,BackType ,BackColor ,BackImage ,OnPage,IsNull(Condition,'') as Condition  From GUI_Line_Settings Where Visible =1 And LineHead ='FOOTER' AND Bill_ID='" & SBillID & "'  Order By dbo.REMOVECHAR(LINENAME)")

        ' Footer lines continue from wherever the body left L2. On the last Standard page that
        ' position includes the padding added for unused rows.
        For j = 0 To MDT.Rows.Count - 1
            Line = MDT.Rows(j).Item("Line_ID")
            Bill = MDT.Rows(j).Item("OnPage")
            BHeight = MDT.Rows(j).Item("Height")
            BWidth = MDT.Rows(j).Item("Width")
            BBorder = MDT.Rows(j).Item("Border")
            BBackType = MDT.Rows(j).Item("BackType")
            BShape = MDT.Rows(j).Item("Shape")
            BShapeX = MDT.Rows(j).Item("ShapeX")
            BShapeY = MDT.Rows(j).Item("ShapeY")
            BShapeX1 = MDT.Rows(j).Item("ShapeX1")
            BShapeY1 = MDT.Rows(j).Item("ShapeY1")
            Bill = MDT.Rows(j).Item("OnPage")
            If MDT.Rows(j).Item("Condition").ToString.ToLower.Contains("select") Then
                ' The footer follows the header's Condition rule, with the result kept in FCond. A
                ' result of 0 jumps to co, so the footer line takes no vertical space.
                FCond = General_Class.SingleInteger(MDT.Rows(j).Item("Condition").ToString.Replace("#vno#", "'" & Replace(T_VNo, "'", "''") & "'"), False)
                If FCond = 0 Then
                    GoTo co
                End If
            End If
            If P_Pages_List.Item(PageN).ToString.Contains(Bill) Or Bill = "All" Or _PPaperType = "Roll" Then
                If BBackType = "Color" Then
                    BR = Draw_BrushInfo(MDT.Rows(j).Item("BackColor"))
                    ' Footer colour fills start one unit lower and are one unit narrower and
                    ' shorter than the border rectangle drawn below, so the fill sits inside that
                    ' rectangle. Image backgrounds still use the full rectangle.
                    e.Graphics.FillRectangle(BR, New Rectangle(L1, L2 + 1, BWidth - 1, BHeight - 1))
                ElseIf BBackType = "Image" Then
                    If Not IsDBNull(MDT.Rows(j).Item("BackImage")) Then
                        Try
                            If General_Class.IsImage(MDT.Rows(j).Item("BackImage")) Then
                                e.Graphics.DrawImage(General_Class.Get_Image(MDT.Rows(j).Item("BackImage")), New Rectangle(L1, L2, BWidth, BHeight))
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If
                If BBorder Then
                    BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                    BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                    P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                    e.Graphics.DrawRectangle(P, New Rectangle(L1, L2, BWidth, BHeight))
                End If
                BShapeX = BShapeX + L1
                BShapeY = BShapeY + L2
                If BShape = "Line" Then
                    BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                    BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                    P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                    e.Graphics.DrawLine(P, BShapeX, BShapeY, BShapeX1, BShapeY)
                ElseIf BShape = "Verticalline" Then
                    BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                    BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                    P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                    e.Graphics.DrawLine(P, BShapeX, BShapeY, BShapeX, BShapeY + BShapeY1)
                ElseIf BShape = "Rectangle" Then
                    BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                    BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                    P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                    e.Graphics.DrawRectangle(P, New Rectangle(BShapeX, BShapeY, BShapeX1, BShapeY1))
                ElseIf BShape = "Ellipse" Then
                    BBorderStyle = MDT.Rows(j).Item("BorderStyle")
                    BBorderWidth = MDT.Rows(j).Item("BorderWidth")
                    P = Draw_PenInfo(MDT.Rows(j).Item("BorderColor"), BBorderWidth, BBorderStyle)
                    e.Graphics.DrawEllipse(P, New Rectangle(BShapeX, BShapeY, BShapeX1, BShapeY1))
                End If
                L3 = L1
                L4 = L2

                ' Loads the fields of each visible footer line; they are laid out left to right
                ' exactly like header fields.
                DT1 = General_Class.Get_Datatable("Select ID As Field_ID,FieldName,FieldType,Shape,ShapeX,ShapeY,ShapeX1,ShapeY1,Visible,BackType,BackColor,BackImage,Border,BorderColor,BorderStyle,BorderWidth,Height,Width,Direction,Horizantal,Vertical,DataType,DecimalPlace,Numbertoword,DateFormat,Prefix,Suffix,Find1,Replace1,Find2,Replace2,RemoveChar,WordWrap,FontColor,FontName,Formula,FormulaType,FormulaExpression ,Functions,PageTotal,OnPage,BaseTable,BaseField,Table1,Field1,Show1,Table2,Field2,Show2,Table3,Field3,Show3,Table4,Field4,Show4,Condition   From GUI_Field_Settings Where Bill_ID='" & SBillID & "' And Line_ID=" & Line & " Order By dbo.RemoveChar (FieldName)")
                For K = 0 To DT1.Rows.Count - 1
                    F_ID = DT1.Rows(K).Item("Field_ID")
                    F_Bill = DT1.Rows(K).Item("OnPage")
                    N_Height1 = DT1.Rows(K).Item("Height")
                    N_Width1 = DT1.Rows(K).Item("Width")
                    N_Border = DT1.Rows(K).Item("Border")
                    N_BackType = DT1.Rows(K).Item("BackType")
                    N_Shape = DT1.Rows(K).Item("Shape")
                    N_ShapeX = DT1.Rows(K).Item("ShapeX")
                    N_ShapeY = DT1.Rows(K).Item("ShapeY")
                    N_ShapeX1 = DT1.Rows(K).Item("ShapeX1")
                    N_ShapeY1 = DT1.Rows(K).Item("ShapeY1")

                    N_Formula = DT1.Rows(K).Item("Formula")
                    N_FormulaType = DT1.Rows(K).Item("FormulaType")
                    N_FormulaExpression = DT1.Rows(K).Item("FormulaExpression")
                    N_Numbertoword = DT1.Rows(K).Item("Numbertoword")
                    F_Bill = DT1.Rows(K).Item("OnPage")
                    If P_Pages_List.Item(PageN).ToString.Contains(F_Bill) Or F_Bill = "All" Or _PPaperType = "Roll" Then
                        If N_BackType = "Color" Then
                            BR = Draw_BrushInfo(DT1.Rows(K).Item("BackColor"))
                            ' Footer field colour fills are likewise one unit narrower and shorter
                            ' than the field box that the border uses.
                            e.Graphics.FillRectangle(BR, New Rectangle(L3, L4, N_Width1 - 1, N_Height1 - 1))
                        ElseIf N_BackType = "Image" Then
                            If Not IsDBNull(DT1.Rows(K).Item("BackImage")) Then
                                Try
                                    If General_Class.IsImage(DT1.Rows(K).Item("BackImage")) Then
                                        e.Graphics.DrawImage(General_Class.Get_Image(DT1.Rows(K).Item("BackImage")), New Rectangle(L3, L4, N_Width1, N_Height1))
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                        N_ShapeX = N_ShapeX + L3
                        N_ShapeY = N_ShapeY + L4
                        If N_Border Then
                            N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                            N_BorderWidth = DT1.Rows(K).Item("BorderWidth")
                            P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                            e.Graphics.DrawRectangle(P, New Rectangle(L3, L4, N_Width1, N_Height1))
                        End If
                        If N_Shape = "Line" Then
                            N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                            N_BorderWidth = DT1.Rows(K).Item("BorderWidth")
                            P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                            e.Graphics.DrawLine(P, N_ShapeX, N_ShapeY, N_ShapeX1, N_ShapeY)
                        ElseIf N_Shape = "Verticalline" Then
                            N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                            N_BorderWidth = DT1.Rows(K).Item("BorderWidth")
                            P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                            e.Graphics.DrawLine(P, N_ShapeX, N_ShapeY, N_ShapeX, N_ShapeY + N_ShapeY1)
                        ElseIf N_Shape = "Rectangle" Then
                            N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                            N_BorderWidth = DT1.Rows(K).Item("BorderWidth")
                            P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                            e.Graphics.DrawRectangle(P, New Rectangle(N_ShapeX, N_ShapeY, N_ShapeX1, N_ShapeY1))
                        ElseIf N_Shape = "Ellipse" Then
                            N_BorderStyle = DT1.Rows(K).Item("BorderStyle")
                            N_BorderWidth = DT1.Rows(K).Item("BorderWidth")
                            P = Draw_PenInfo(DT1.Rows(K).Item("BorderColor"), N_BorderWidth, N_BorderStyle)
                            e.Graphics.DrawEllipse(P, New Rectangle(N_ShapeX, N_ShapeY, N_ShapeX1, N_ShapeY1))
                        End If
                        BR = Draw_BrushInfo(DT1.Rows(K).Item("FontColor"))
                        BF1 = Draw_FontInfo(DT1.Rows(K).Item("FontName"))
                        ' Footer image fields follow the header rule: the value comes from
                        ' Get_HeaderTable and is drawn only if IsImage accepts it.
                        If DT1.Rows(K).Item("DataType") = "Image" Then
                            Dval = Get_HeaderTable(F_ID, DT1.Rows(K).Item("DataType"), Val(DT1.Rows(K).Item("DecimalPlace")), DT1.Rows(K).Item("DateFormat"), DT1.Rows(K).Item("Prefix"), DT1.Rows(K).Item("Suffix"), DT1.Rows(K).Item("Find1"), DT1.Rows(K).Item("Replace1"), DT1.Rows(K).Item("Find2"), DT1.Rows(K).Item("Replace2"), N_Formula, N_FormulaType, N_FormulaExpression, "", PageN)
                            If General_Class.IsImage(Dval) Then
                                e.Graphics.DrawImage(General_Class.Get_Image(Dval), New Rectangle(L3, L4, N_Width1, N_Height1))
                            End If
                        Else
                            ' Footer number-to-word differs from the header. Here the value is
                            ' fetched with the prefix and suffix passed in, and every occurrence
                            ' of each is then removed before NumberToWord. With prefix "Rs " and
                            ' suffix " only", a returned "Rs 120 only" becomes "120" before
                            ' conversion.
                            Detail = Get_HeaderTable(F_ID, DT1.Rows(K).Item("DataType"), Val(DT1.Rows(K).Item("DecimalPlace")), DT1.Rows(K).Item("DateFormat"), DT1.Rows(K).Item("Prefix"), DT1.Rows(K).Item("Suffix"), DT1.Rows(K).Item("Find1"), DT1.Rows(K).Item("Replace1"), DT1.Rows(K).Item("Find2"), DT1.Rows(K).Item("Replace2"), N_Formula, N_FormulaType, N_FormulaExpression, N_Numbertoword, PageN)
                            If N_Numbertoword Then
                                N_Suffix = DT1.Rows(K).Item("Suffix")
                                N_Prefix = DT1.Rows(K).Item("Prefix")
                                If N_Prefix <> "" Then
                                    Detail = Detail.Replace(N_Prefix, "")
                                End If
                                If N_Suffix <> "" Then
                                    Detail = Detail.Replace(N_Suffix, "")
                                End If
                                Detail = NumberToWord(Detail, DT1.Rows(K).Item("Prefix"))
                                ' As in the header, the prefix is put back without "TAMIL".
                                Detail = N_Prefix.Replace("TAMIL", "") & Detail & N_Suffix
                            End If
                            e.Graphics.DrawString(Detail, BF1, BR, New Rectangle(L3, L4, N_Width1, N_Height1), Stringformat(DT1.Rows(K).Item("Horizantal"), DT1.Rows(K).Item("Vertical"), DT1.Rows(K).Item("Direction")))
                        End If
                    End If
                    ' Footer fields advance L3 the same way as header fields, whether or not they
                    ' printed.
                    L3 = L3 + N_Width1
                Next
            End If

            ' Footer lines that fail the page filter still take their height; only lines whose
            ' Condition fails skip to co.
            L2 = L2 + BHeight
co:
        Next
        ' Only Standard paper asks for more pages. With P_Pages = 3, a call that leaves P_CPages
        ' at 3 requests another page, and one that leaves it at 4 ends the job. Roll paper always
        ' prints a single page.
        If _PPaperType = "Standard" Then
            If P_CPages <= P_Pages Then
                e.HasMorePages = True
                Try

                    ' The new page number is added to TSPage's item list. Any error from that is
                    ' ignored and does not stop printing.
                    TSPage.Items.Add(P_CPages)
                Catch ex As Exception

                End Try
            Else
                e.HasMorePages = False
            End If
        Else
            e.HasMorePages = False
        End If

    End Sub

End Class
