' Part of the SQL Server stand-in (see Program.vb): turns a T-SQL batch into SQLite statements.
Imports System.Text.RegularExpressions

Public Module TSql

    Private ReadOnly TokenPattern As New Regex(
        "(?<space>\s+)|(?<comment>--[^\n]*|/\*.*?\*/)|(?<string>N?'(?:[^']|'')*')|" &
        "(?<name>\[[^\]]*\]|""[^""]*""|[A-Za-z_#@][A-Za-z0-9_#@$]*)|(?<number>\d+(?:\.\d+)?)|(?<symbol><>|<=|>=|!=|\|\||.)",
        RegexOptions.Singleline)

    Private Class Token
        Public Kind As String
        Public Text As String

        ''' <summary>The name without its brackets or quotes.</summary>
        Public ReadOnly Property Bare As String
            Get
                If Kind = "name" AndAlso (Text.StartsWith("[") OrElse Text.StartsWith("""")) Then
                    Return Text.Substring(1, Text.Length - 2)
                End If
                Return Text
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Splits the batch at its semicolons and rewrites each statement for SQLite: the dbo schema
    ''' goes, IDENTITY columns become INTEGER row ids, SCOPE_IDENTITY() becomes last_insert_rowid(),
    ''' N'' strings lose their N, and + between strings (a literal or a column in textColumns)
    ''' becomes ||.
    ''' </summary>
    Public Function Translate(ByVal sql As String, ByVal textColumns As ISet(Of String)) As List(Of String)
        Dim tokens As New List(Of Token)
        For Each m As Match In TokenPattern.Matches(sql)
            Dim kind = (From g In New String() {"space", "comment", "string", "name", "number", "symbol"} Where m.Groups(g).Success).First()
            If kind <> "space" AndAlso kind <> "comment" Then
                tokens.Add(New Token With {.Kind = kind, .Text = m.Value})
            End If
        Next
        Dim statements As New List(Of String)
        Dim output As New List(Of Token)
        Dim i = 0
        While i < tokens.Count
            Dim t = tokens(i)
            Dim nextText = If(i + 1 < tokens.Count, tokens(i + 1).Text, "")
            If t.Text = ";" Then
                If output.Count > 0 Then statements.Add(Join(output))
                output.Clear()
            ElseIf t.Kind = "name" AndAlso t.Bare.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso nextText = "." Then
                i += 1
            ElseIf t.Kind = "name" AndAlso t.Text.Equals("SCOPE_IDENTITY", StringComparison.OrdinalIgnoreCase) Then
                output.Add(New Token With {.Kind = "name", .Text = "last_insert_rowid"})
            ElseIf t.Kind = "name" AndAlso t.Text.Equals("IDENTITY", StringComparison.OrdinalIgnoreCase) AndAlso nextText = "(" Then
                output(output.Count - 1).Text = "INTEGER"
                While tokens(i).Text <> ")"
                    i += 1
                End While
            ElseIf t.Kind = "string" AndAlso t.Text.StartsWith("N", StringComparison.OrdinalIgnoreCase) Then
                output.Add(New Token With {.Kind = "string", .Text = t.Text.Substring(1)})
            ElseIf t.Text = "+" AndAlso output.Count > 0 AndAlso (IsText(output(output.Count - 1), textColumns) OrElse IsText(NextOperand(tokens, i + 1), textColumns)) Then
                output.Add(New Token With {.Kind = "symbol", .Text = "||"})
            Else
                output.Add(t)
            End If
            i += 1
        End While
        If output.Count > 0 Then statements.Add(Join(output))
        Return statements
    End Function

    ''' <summary>The last name of a dotted name such as t.ApptTypeDescription that starts at index.</summary>
    Private Function NextOperand(ByVal tokens As List(Of Token), ByVal index As Integer) As Token
        While index + 2 < tokens.Count AndAlso tokens(index + 1).Text = "."
            index += 2
        End While
        Return If(index < tokens.Count, tokens(index), Nothing)
    End Function

    Private Function IsText(ByVal t As Token, ByVal textColumns As ISet(Of String)) As Boolean
        Return t IsNot Nothing AndAlso (t.Kind = "string" OrElse (t.Kind = "name" AndAlso textColumns.Contains(t.Bare)))
    End Function

    Private Function Join(ByVal tokens As List(Of Token)) As String
        Return String.Join(" ", tokens.Select(Function(t) t.Text))
    End Function
End Module
