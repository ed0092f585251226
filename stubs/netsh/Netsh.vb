'Stand-in for Windows Firewall's netsh, which this machine lacks. It takes only the two commands that
'FirewallHelper sends, "advfirewall firewall add rule ..." and "advfirewall firewall delete rule ...",
'and keeps the rules in rules.txt beside itself, one rule a line, its name=value fields tab-separated.
Module Netsh

    Function Main(ByVal args As String()) As Integer
        Dim rulesFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "rules.txt")
        Dim rules As New List(Of String)
        If File.Exists(rulesFile) Then rules.AddRange(File.ReadAllLines(rulesFile))
        Dim fields As String() = args.Skip(4).ToArray()

        Select Case String.Join(" ", args.Take(4))
            Case "advfirewall firewall add rule"
                rules.Add(String.Join(ControlChars.Tab, fields))
            Case "advfirewall firewall delete rule"
                Dim deleted As Integer = rules.RemoveAll(Function(rule) fields.All(Function(field) rule.Split(ControlChars.Tab).Contains(field)))
                If deleted = 0 Then
                    Console.WriteLine("No rules match the specified criteria.")
                    Return 1
                End If
                Console.WriteLine($"Deleted {deleted} rule(s).")
            Case Else
                Console.WriteLine("The following command was not found: " & String.Join(" ", args))
                Return 1
        End Select

        File.WriteAllLines(rulesFile, rules)
        Console.WriteLine("Ok.")
        Return 0
    End Function

End Module
