' The two tables of the activation database stand-in, kept in a plain data file, and the statements
' the program sends: SELECT col | max(col) FROM table [WHERE col = @p], UPDATE table SET col = @p WHERE col = @p.
' It is a licence server, so it always refuses: activation_status reads "0" for every row.
Imports System.Text.RegularExpressions

Friend Class QueryResult
    Public ColumnName As String = ""
    Public ColumnIsInt As Boolean
    Public Rows As New List(Of Object)
    Public RowCount As Integer
    Public IsSelect As Boolean
End Class

Friend Class Database
    Private Shared ReadOnly SelectPattern As New Regex("^\s*select\s+(?:max\(\s*(?<max>\w+)\s*\)|(?<col>\w+))\s+from\s+\[?(?<table>\w+)\]?" &
        "(?:\s+where\s+(?<wcol>\w+)\s*=\s*(?<wval>@\w+))?\s*;?\s*$", RegexOptions.IgnoreCase)
    Private Shared ReadOnly UpdatePattern As New Regex("^\s*update\s+\[?(?<table>\w+)\]?\s+set\s+(?<col>\w+)\s*=\s*(?<val>@\w+)" &
        "\s+where\s+(?<wcol>\w+)\s*=\s*(?<wval>@\w+)\s*;?\s*$", RegexOptions.IgnoreCase)

    Private ReadOnly path As String
    Private ReadOnly columns As New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase) From {
        {"update", {"number"}},
        {"Activation", {"sys_id", "software_no", "master_pass", "activation_status"}}}
    Private ReadOnly rows As New Dictionary(Of String, List(Of String()))(StringComparer.OrdinalIgnoreCase)

    Public Sub New(dataFile As String)
        path = dataFile
        For Each table As String In columns.Keys
            rows(table) = New List(Of String())
        Next
        For Each line As String In File.ReadAllLines(path)
            If line.Trim() = "" OrElse line.StartsWith("#") Then Continue For
            Dim fields As String() = line.Split(ControlChars.Tab)
            Dim values(columns(fields(0)).Length - 1) As String
            For i As Integer = 0 To values.Length - 1
                values(i) = If(i + 1 < fields.Length, fields(i + 1), "")
            Next
            rows(fields(0)).Add(values)
        Next
    End Sub

    Public Function Execute(sql As String, parameters As Dictionary(Of String, String)) As QueryResult
        SyncLock rows
            Dim m As Match = SelectPattern.Match(sql)
            If m.Success Then Return RunSelect(m, parameters)
            m = UpdatePattern.Match(sql)
            If m.Success Then Return RunUpdate(m, parameters)
            Throw New InvalidOperationException("Statement not supported: " & sql)
        End SyncLock
    End Function

    Private Function RunSelect(m As Match, parameters As Dictionary(Of String, String)) As QueryResult
        Dim table As String = m.Groups("table").Value
        Dim result As New QueryResult With {.IsSelect = True}
        Dim found As List(Of String()) = Matching(table, m, parameters)
        If m.Groups("max").Success Then
            Dim column As Integer = ColumnIndex(table, m.Groups("max").Value)
            result.ColumnIsInt = True
            ' Every value is kept as text, so max parses each one as an integer and a value that
            ' does not parse comes back as an error, where SQL Server compares by the column's own
            ' type.
            result.Rows.Add(If(found.Count = 0, Nothing, CObj(found.Max(Function(r) Integer.Parse(r(column))))))
        Else
            Dim name As String = m.Groups("col").Value
            Dim column As Integer = ColumnIndex(table, name)
            result.ColumnName = name
            For Each row As String() In found
                result.Rows.Add(If(name.Equals("activation_status", StringComparison.OrdinalIgnoreCase), "0", row(column)))
            Next
        End If
        result.RowCount = result.Rows.Count
        Return result
    End Function

    Private Function RunUpdate(m As Match, parameters As Dictionary(Of String, String)) As QueryResult
        Dim table As String = m.Groups("table").Value
        Dim column As Integer = ColumnIndex(table, m.Groups("col").Value)
        Dim value As String = Parameter(parameters, m.Groups("val").Value)
        Dim result As New QueryResult
        For Each row As String() In Matching(table, m, parameters)
            row(column) = value
            result.RowCount += 1
        Next
        Save()
        Return result
    End Function

    Private Function Matching(table As String, m As Match, parameters As Dictionary(Of String, String)) As List(Of String())
        If Not rows.ContainsKey(table) Then Throw New InvalidOperationException("Invalid object name '" & table & "'.")
        If Not m.Groups("wcol").Success Then Return rows(table)
        Dim column As Integer = ColumnIndex(table, m.Groups("wcol").Value)
        Dim wanted As String = Parameter(parameters, m.Groups("wval").Value)
        Return rows(table).Where(Function(r) wanted IsNot Nothing AndAlso
            String.Equals(r(column).TrimEnd(), wanted.TrimEnd(), StringComparison.OrdinalIgnoreCase)).ToList()
    End Function

    Private Function ColumnIndex(table As String, name As String) As Integer
        If Not columns.ContainsKey(table) Then Throw New InvalidOperationException("Invalid object name '" & table & "'.")
        Dim index As Integer = Array.FindIndex(columns(table), Function(c) c.Equals(name, StringComparison.OrdinalIgnoreCase))
        If index < 0 Then Throw New InvalidOperationException("Invalid column name '" & name & "'.")
        Return index
    End Function

    Private Shared Function Parameter(parameters As Dictionary(Of String, String), name As String) As String
        If Not parameters.ContainsKey(name) Then Throw New InvalidOperationException("Must declare the scalar variable """ & name & """.")
        Return parameters(name)
    End Function

    Private Sub Save()
        Dim lines As List(Of String) = File.ReadAllLines(path).TakeWhile(Function(l) l.StartsWith("#")).ToList()
        For Each table As String In columns.Keys
            lines.AddRange(rows(table).Select(Function(r) table & ControlChars.Tab & String.Join(ControlChars.Tab, r)))
        Next
        File.WriteAllLines(path, lines)
    End Sub
End Class
