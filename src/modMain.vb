''' <summary>
''' State shared by every form (program folder, settings, player) and the plain-text table format
''' of the data files: a header line of column names, then one line a row, fields split by tabs.
''' </summary>
Module modMain

    Public Enum eLanguage
        English = 0
        Hebrew_SE = 1
    End Enum

    Public Enum StateEnum
        Status_off
        Status_current
        Status_simulation
    End Enum

    ''' <summary>
    ''' Compared with frmMain.conState value for value, the same as StateEnum.
    ''' </summary>
    Public Enum MainFormState
        Stopped
        Alerting
        preAlerting
    End Enum

    ''' <summary>
    ''' The program folder, ending in the path separator.
    ''' </summary>
    Public MainPath As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
    Public pSettings As New cSettings
    Public Bsp1 As New cBassPlayer

    Private Const Field_Sep As String = vbTab

    Public Sub showMsg(ByVal Text As String, ByVal Language As Byte, ByVal Title As String)
        If Language = eLanguage.Hebrew_SE Then
            MsgBox(Text, MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, Title)
        Else
            MsgBox(Text, MsgBoxStyle.OkOnly, Title)
        End If
    End Sub

    Public Function FileExist(ByVal FileName As String) As Boolean
        Return IO.File.Exists(FileName)
    End Function

    ''' <summary>
    ''' The encoding is taken from the file's byte order mark; a file without one is read as UTF-8.
    ''' </summary>
    Public Function OpenUnicodeTextFile(ByVal FileName As String) As String
        Return IO.File.ReadAllText(FileName)
    End Function

    Public Sub SaveUnicodeTextFile(ByVal FileName As String, ByVal Text As String)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FileName))
        IO.File.WriteAllText(FileName, Text, System.Text.Encoding.Unicode)
    End Sub

    Public Sub SaveSimpleDataTable(ByVal FileName As String, ByVal DT As DataTable)
        Dim sb As New System.Text.StringBuilder
        sb.Append(String.Join(Field_Sep, DT.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
        For Each dr As DataRow In DT.Rows
            If dr.RowState <> DataRowState.Deleted Then sb.Append(vbCrLf & String.Join(Field_Sep, dr.ItemArray))
        Next
        SaveUnicodeTextFile(FileName, sb.ToString)
    End Sub

    Public Function ImportSimpleDataTable(ByVal FileName As String) As DataTable
        Return ConvertTextToDataTable(OpenUnicodeTextFile(FileName))
    End Function

    ''' <summary>
    ''' Every column is a String. Empty lines are skipped and a short line leaves its last fields
    ''' empty.
    ''' </summary>
    Public Function ConvertTextToDataTable(ByVal Text As String) As DataTable
        Dim DT As New DataTable
        Dim Lines() As String = Text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        For Each ColName As String In Lines(0).Split(Field_Sep)
            DT.Columns.Add(ColName, GetType(String))
        Next
        For i As Integer = 1 To Lines.Length - 1
            Dim Fields() As String = Lines(i).Split(Field_Sep)
            Dim dr As DataRow = DT.NewRow
            For j As Integer = 0 To DT.Columns.Count - 1
                If j < Fields.Length Then dr(j) = Fields(j) Else dr(j) = ""
            Next
            DT.Rows.Add(dr)
        Next
        DT.AcceptChanges()
        Return DT
    End Function

    ''' <summary>
    ''' Copies the file into the folder under its own name, replacing a file of that name. The
    ''' folder is made when it is missing.
    ''' </summary>
    Public Sub CopyFileToSelectDir(ByVal FileName As String, ByVal SelectDir As String)
        Dim Target As String = IO.Path.Combine(SelectDir, IO.Path.GetFileName(FileName))
        IO.Directory.CreateDirectory(SelectDir)
        If IO.Path.GetFullPath(Target) <> IO.Path.GetFullPath(FileName) Then IO.File.Copy(FileName, Target, True)
    End Sub

    Public Function IsValidEmail(ByVal Address As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(Address, "^[^@\s]+@[^@\s]+\.[^@\s]+$")
    End Function

End Module
