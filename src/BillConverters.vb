Imports System.ComponentModel

''' <summary>
''' Drop-down lists of the bill designers' property grids (GUI_Page_Property, GuI_Line_Propery, GuI_Field_Propery and
''' their CUI twins), with the values the printing code compares against. Like the converters in ClsConverter.vb the
''' lists are not exclusive, so other text can still be typed.
''' </summary>
Public Class ClsBilltype
    Inherits StringConverter

    ''' <summary>The kinds a bill can be made for, as the new-bill dialog offers them.</summary>
    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        Newvoucher.Loaddata_Info()
        Return New StandardValuesCollection(New ArrayList(Newvoucher.BillFor.Items))
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class

''' <summary>PrintDocument1_PrintPage fills a page, line or field by its BackType.</summary>
Public Class ClsBackType
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        Return New StandardValuesCollection(New String() {"None", "Color", "Image"})
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class

''' <summary>The shapes PrintDocument1_PrintPage draws.</summary>
Public Class ClsShape
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        Return New StandardValuesCollection(New String() {"None", "Line", "Verticalline", "Rectangle", "Ellipse", "FillEllipse", "FillRectangle"})
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class

''' <summary>Standard paper breaks the body into pages of PaperRows rows; Roll paper grows with the rows.</summary>
Public Class ClsPageType
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        Return New StandardValuesCollection(New String() {"Standard", "Roll"})
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class

''' <summary>The orientation PRINT sets on the page.</summary>
Public Class ClsPaperName
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        Return New StandardValuesCollection(New String() {"Portrait", "Landscape"})
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class

''' <summary>Printer1 to Printer5 (mapped to printers by My.Settings.PRINTER1..5), then the installed printers by name.</summary>
Public Class ClsPrinterName
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        Dim Values As New ArrayList From {"Printer1", "Printer2", "Printer3", "Printer4", "Printer5"}
        For Each P As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            Values.Add(P)
        Next
        Return New StandardValuesCollection(Values)
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class

''' <summary>The bill's table list (P19_Table), for its base table.</summary>
Public Class ClsBaseTable
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        If Context.Instance.ToString.ToUpper.Contains("CUI") Then
            Return New StandardValuesCollection(CUI_Voucher._PTableArrayList)
        Else
            Return New StandardValuesCollection(GUI_Voucher._PTableArrayList)
        End If
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class

''' <summary>The columns of the bill's base table, for the field that holds the voucher number.</summary>
Public Class ClsBaseField
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        If Context.Instance.ToString.ToUpper.Contains("CUI") Then
            Return New StandardValuesCollection(General_Class.A_List_Column(CUI_Voucher._PBaseTable))
        Else
            Return New StandardValuesCollection(General_Class.A_List_Column(GUI_Voucher._PBaseTable))
        End If
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class

''' <summary>The rules CUI_Voucher.DrawLine draws for a bordered line: '-', '=' or '*'.</summary>
Public Class Cls_CUS_BorderStyle
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        Return New StandardValuesCollection(New String() {"DrawLine", "DrawDoubleLine", "DrawStarLine"})
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class
