' Stand-in for Microsoft SQL Server (part of stubs/, not of SIGC): turns the T-SQL that SIGC sends
' into statements MariaDB runs, by a small set of rewrites. Values always stay parameters.
Imports System.Text
Imports System.Text.RegularExpressions

Public Module Traductor
    Private Const Literal As String = "'(?:[^']|'')*'"
    Private Const Operando As String = "(?:" & Literal & "|@\w+|[A-Za-z_][\w.]*)"
    Private ReadOnly Opciones As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

    ''' <summary>Splits a batch on the semicolons that stand outside literals and brackets.</summary>
    Public Function Separa(psLote As String) As List(Of String)
        Dim xLista As New List(Of String)
        Dim xActual As New StringBuilder
        Dim lcCierre As Char = Nothing
        For Each c As Char In psLote
            If lcCierre <> Nothing Then
                If c = lcCierre Then lcCierre = Nothing
            ElseIf c = "'"c Then
                lcCierre = "'"c
            ElseIf c = "["c Then
                lcCierre = "]"c
            ElseIf c = ";"c Then
                If xActual.ToString.Trim <> "" Then xLista.Add(xActual.ToString)
                xActual.Clear()
                Continue For
            End If
            xActual.Append(c)
        Next
        If xActual.ToString.Trim <> "" Then xLista.Add(xActual.ToString)
        Return xLista
    End Function

    ''' <summary>Rewrites one T-SQL statement into MariaDB's dialect.</summary>
    Public Function Traduce(psSql As String) As String
        Dim s As String = psSql.Trim

        ' Outside literals: [identifiers] become `identifiers`, and a chain joined by + that holds a
        ' literal becomes CONCAT(...).
        s = Regex.Replace(s, "(?<cadena>" & Operando & "(?:\s*\+\s*" & Operando & ")+)|" & Literal & "|\[(?<id>[^\]]*)\]",
                          Function(m As Match)
                              If m.Groups("id").Success Then Return "`" & m.Groups("id").Value & "`"
                              If Not m.Groups("cadena").Success Then Return m.Value
                              Dim xPartes = Regex.Matches(m.Value, Operando).Cast(Of Match).Select(Function(p) p.Value).ToList
                              If Not xPartes.Any(Function(p) p.StartsWith("'")) Then Return m.Value
                              Return "CONCAT(" & String.Join(", ", xPartes) & ")"
                          End Function, Opciones)

        s = Regex.Replace(s, "\bDATEPART\s*\(\s*(HOUR|HH)\s*,", "HOUR(", Opciones)
        s = Regex.Replace(s, "\bDATEPART\s*\(\s*(DD|DAY)\s*,", "DAY(", Opciones)
        s = Regex.Replace(s, "\bDATENAME\s*\(\s*DW\s*,", "DAYNAME(", Opciones)

        ' SELECT TOP n ... becomes SELECT ... LIMIT n.
        Dim xTop As Match = Regex.Match(s, "^SELECT\s+(DISTINCT\s+)?TOP\s+(\d+)\s+", Opciones)
        If xTop.Success Then
            s = "SELECT " & xTop.Groups(1).Value & s.Substring(xTop.Length) & " LIMIT " & xTop.Groups(2).Value
        End If

        ' EXEC proc @a, @b becomes CALL proc(@a, @b).
        Dim xExec As Match = Regex.Match(s, "^EXEC(?:UTE)?\s+([\w.]+)\s*(.*)$", Opciones)
        If xExec.Success Then s = "CALL " & xExec.Groups(1).Value & "(" & xExec.Groups(2).Value.Trim & ")"

        ' DELETE table without FROM.
        s = Regex.Replace(s, "^DELETE\s+(?!FROM\b)", "DELETE FROM ", Opciones)

        ' UPDATE t SET ... FROM (derived) X WHERE ... becomes UPDATE t, (derived) X SET ... WHERE ...
        Dim xUpd As Match = Regex.Match(s, "^UPDATE\s+(\S+)\s+SET\s+(.*?)\s+FROM\s+(\(.*\)\s*\w+)\s+WHERE\s+(.*)$", Opciones)
        If xUpd.Success Then
            s = "UPDATE " & xUpd.Groups(1).Value & ", " & xUpd.Groups(3).Value & " SET " & xUpd.Groups(2).Value & " WHERE " & xUpd.Groups(4).Value
        End If
        Return s
    End Function
End Module
