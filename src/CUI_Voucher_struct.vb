' Formats voucher text for fixed-width output by collapsing runs of spaces to one and padding to a
' given width, right-aligned, centered, or left-aligned for any other MergeType.
Imports CyneRen.CModule_MySQL
Imports CyneRen.Module_Function
Imports CyneRen.Module_Public
Partial Public Class CUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm




#Region "Voucher Write"

    Public Function MergeLine(ByVal MergeType As String, ByVal Str As String, ByVal Len As String) As String
        Dim Result As String = ""
        Dim Temp As String
        Dim SpaceTemp As Integer
        Dim i, j, k As Integer
        Dim CountSpace As Integer
        CountSpace = 0
        Temp = ""
        i = 0

        ' Each space after the first in a run is dropped, so "A   B" becomes "A B".
        For j = i To Str.Length - 1
            If Str(j) = " " Then
                CountSpace = CountSpace + 1
            Else
                CountSpace = 0
            End If

            If CountSpace >= 2 Then
                Temp = ""
            Else
                Temp = Str(j)
            End If
            Result = Result + Temp
        Next
        ' Len arrives as a string and is converted to a number; text longer than Len gives a
        ' negative count, so no padding is added and nothing is cut.
        SpaceTemp = CInt(Len - Result.Length)

        If MergeType = "Right" Then
            For k = 0 To SpaceTemp - 1
                Result = " " + Result
            Next
        ElseIf MergeType = "Center" Then
            ' Pads after the text with half the free space, rounded up: 5 free gives 3. The rest goes before.
            For k = 0 To SpaceTemp - CInt(Math.Ceiling(SpaceTemp / 2)) - 1
                Result = " " + Result
            Next
            SpaceTemp = CInt(Math.Ceiling(SpaceTemp / 2))
            For k = 0 To SpaceTemp - 1 Step 1
                Result = Result + " "
            Next
        Else
            ' Any MergeType other than Right or Center pads after the text, left-aligning it.
            For k = 0 To SpaceTemp - 1
                Result = Result + " "
            Next
        End If

        Return Result
    End Function

#End Region


End Class
