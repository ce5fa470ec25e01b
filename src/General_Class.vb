Imports System.Configuration
Imports System.Data.Common
Imports System.Drawing.Imaging
Imports System.IO

''' <summary>
''' The program's data layer. The provider and the connection string come from the PETROLBUNK1920ConnectionString
''' setting (App.config's connectionStrings entry: providerName through DbProviderFactories), so the same code runs on
''' SQL Server (System.Data.SqlClient) and on any other registered provider.
''' </summary>
Public Module General_Class

    Private ReadOnly Property Setting As ConnectionStringSettings
        Get
            Return ConfigurationManager.ConnectionStrings("CyneRen.My.MySettings.PETROLBUNK1920ConnectionString")
        End Get
    End Property

    Public Function Get_Factory() As DbProviderFactory
        Return DbProviderFactories.GetFactory(If(Setting.ProviderName = "", "System.Data.SqlClient", Setting.ProviderName))
    End Function

    Public Function Get_Connection() As DbConnection
        Dim Con As DbConnection = Get_Factory().CreateConnection()
        Con.ConnectionString = Setting.ConnectionString
        Con.Open()
        Return Con
    End Function

    Public Function Get_Command(ByVal Con As DbConnection, ByVal Query As String, ByVal ParamArray Values() As Object) As DbCommand
        Dim Cmd As DbCommand = Con.CreateCommand()
        Cmd.CommandText = Query
        For i = 0 To Values.Length - 2 Step 2
            Dim P As DbParameter = Cmd.CreateParameter()
            P.ParameterName = Values(i)
            P.Value = If(Values(i + 1), DBNull.Value)
            Cmd.Parameters.Add(P)
        Next
        Return Cmd
    End Function

    ''' <summary>The rows of a query; an empty table when the query fails (the error is shown).</summary>
    Public Function Get_Datatable(ByVal Query As String, ByVal ParamArray Values() As Object) As DataTable
        Dim Dt As New DataTable
        Try
            Using Con = Get_Connection(), Cmd = Get_Command(Con, Query, Values), Reader = Cmd.ExecuteReader()
                Dt.Load(Reader)
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Database")
        End Try
        Return Dt
    End Function

    ''' <summary>Runs a statement; True on success, False (with the error shown) on failure.</summary>
    Public Function Cmd_Execute(ByVal Query As String, ByVal ParamArray Values() As Object) As Boolean
        Try
            Using Con = Get_Connection(), Cmd = Get_Command(Con, Query, Values)
                Cmd.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Database")
            Return False
        End Try
    End Function

    ''' <summary>The first cell of a query, or Nothing when there is no row, the cell is NULL or the query is empty or fails.</summary>
    Public Function SingleObject(ByVal Query As String, ByVal ParamArray Values() As Object) As Object
        If Trim(Query) = "" Then Return Nothing
        Try
            Using Con = Get_Connection(), Cmd = Get_Command(Con, Query, Values)
                Dim Value = Cmd.ExecuteScalar()
                Return If(IsDBNull(Value), Nothing, Value)
            End Using
        Catch ex As Exception
            Trace.WriteLine(ex.Message & vbCrLf & Query)
            Return Nothing
        End Try
    End Function

    Public Function SingleInteger(ByVal Query As String, ByVal Flag As Boolean) As Integer
        Return Val(SingleObject(Query))
    End Function

    Public Function SingleDecimal(ByVal Query As String) As Decimal
        Dim Value = SingleObject(Query)
        Return If(Value Is Nothing, 0D, CDec(Value))
    End Function

    Public Function SingleString(ByVal Query As String) As String
        Dim Value = SingleObject(Query)
        Return If(Value Is Nothing, "", CStr(Value))
    End Function

    Public Function SingleDATE(ByVal Query As String) As Date
        Dim Value = SingleObject(Query)
        Return If(Value Is Nothing, Nothing, CDate(Value))
    End Function

    ''' <summary>The first column of a query as a PIVOT column list: [a],[b],...</summary>
    Public Function Get_Pivot(ByVal Query As String) As String
        Return String.Join(",", Get_Datatable(Query).Rows.Cast(Of DataRow).Select(Function(R) "[" & R(0).ToString & "]"))
    End Function

    ''' <summary>The column names of a table or view.</summary>
    Public Function A_List_Column(ByVal Table As String) As ArrayList
        Dim Columns As New ArrayList
        For Each R As DataRow In Get_Datatable("Select COLUMN_NAME From INFORMATION_SCHEMA.COLUMNS Where UPPER(TABLE_NAME)=UPPER(@Table) Order By ORDINAL_POSITION", "@Table", Table).Rows
            Columns.Add(R(0).ToString)
        Next
        Return Columns
    End Function

    ''' <summary>The next name of a numbered series in a table: Prefix followed by one more than the highest number used (Line3 after Line2).</summary>
    Public Function Get_NextVNumber(ByVal Table As String, ByVal Column As String, ByVal Prefix As String, ByVal Condition As String) As String
        Dim Last As Integer = 0
        For Each R As DataRow In Get_Datatable("Select " & Column & " From " & Table & " Where " & Column & " Like @Prefix" & Condition, "@Prefix", Prefix & "%").Rows
            Last = Math.Max(Last, Val(Mid(R(0).ToString, Prefix.Length + 1)))
        Next
        Return Prefix & (Last + 1)
    End Function

    ''' <summary>
    ''' Copies the rows of Table that Condition selects. Columns named in Skip are left out (the ID); Values holds
    ''' "Column^sql value" overrides. Find names a column that takes the value Replace, or else a text that is
    ''' replaced by Replace in every text value.
    ''' </summary>
    Public Function Get_Duplicate_Table_Row(ByVal Table As String, ByVal Skip As ArrayList, ByVal Values As ArrayList, ByVal Condition As String, ByVal Find As String, ByVal Replace As String) As Boolean
        Dim Columns = A_List_Column(Table).Cast(Of String).Where(Function(C) Not Skip.Cast(Of String).Any(Function(S) S.Equals(C, StringComparison.OrdinalIgnoreCase))).ToList()
        Dim SetTo As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each V As String In Values
            SetTo(V.Split("^"c)(0)) = V.Substring(V.IndexOf("^"c) + 1)
        Next
        If Find <> "" AndAlso Columns.Contains(Find, StringComparer.OrdinalIgnoreCase) Then
            SetTo(Find) = "'" & Replace.Replace("'", "''") & "'"
            Find = ""
        End If
        Dim Rows = Get_Datatable("Select " & String.Join(",", Columns) & " From " & Table & " " & Condition)
        Try
            Using Con = Get_Connection()
                For Each R As DataRow In Rows.Rows
                    Dim Args As New List(Of Object), Exprs As New List(Of String)
                    For i = 0 To Columns.Count - 1
                        If SetTo.ContainsKey(Columns(i)) Then
                            Exprs.Add(SetTo(Columns(i)))
                        Else
                            Dim V = R(i)
                            If Find <> "" AndAlso TypeOf V Is String Then V = CStr(V).Replace(Find, Replace)
                            Exprs.Add("@P" & i)
                            Args.Add("@P" & i) : Args.Add(V)
                        End If
                    Next
                    Using Cmd = Get_Command(Con, "Insert Into " & Table & "(" & String.Join(",", Columns) & ") Values(" & String.Join(",", Exprs) & ")", Args.ToArray())
                        Cmd.ExecuteNonQuery()
                    End Using
                Next
            End Using
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Database")
            Return False
        End Try
    End Function

    Public Function IsImage(ByVal Value As Object) As Boolean
        If Not TypeOf Value Is Byte() OrElse CType(Value, Byte()).Length = 0 Then Return False
        Try
            Get_Image(Value).Dispose()
            Return True
        Catch
            Return False
        End Try
    End Function

    Public Function Get_Image(ByVal Value As Object) As Image
        Return Image.FromStream(New MemoryStream(CType(Value, Byte())))
    End Function

    ''' <summary>Stores a file's bytes into an image column of the rows that Condition selects, if it is not larger than MaxSize.</summary>
    Public Function WriteImage(ByVal FileName As String, ByVal Column As String, ByVal Condition As String, ByVal Table As String, ByVal Flag As Boolean, ByVal MaxSize As Integer) As Boolean
        Dim Bytes = File.ReadAllBytes(FileName)
        If Bytes.Length > MaxSize Then
            MsgBox("The image is larger than " & MaxSize \ 1024 & " KB")
            Return False
        End If
        Return Cmd_Execute("Update " & Table & " Set " & Column & "=@Image Where " & Condition, "@Image", Bytes)
    End Function

    Public Function Get_ImgExtension(ByVal Img As Image) As String
        If Img Is Nothing Then Return "jpg"
        If Img.RawFormat.Equals(ImageFormat.Png) Then Return "png"
        If Img.RawFormat.Equals(ImageFormat.Gif) Then Return "gif"
        If Img.RawFormat.Equals(ImageFormat.Bmp) Then Return "bmp"
        Return "jpg"
    End Function

    ''' <summary>Settings kept on this machine only (not in General_Settings): "Assign" stores Value under Name, "Get" returns it (0 when unset).</summary>
    Public Function AssignTempSettings(ByVal Name As String, ByVal Value As String, ByVal Action As String, ByVal Ctrl As Object) As Object
        Using Key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\CyneRen\TempSettings")
            If Action = "Assign" Then Key.SetValue(Name, Value)
            Return Val(Key.GetValue(Name, "0"))
        End Using
    End Function

End Module
