Imports System.Diagnostics
Imports System.IO
Imports System.Windows.Forms

Public Class FirewallHelper

    Public Sub BlockInternetAccess(ByVal programPath As String)
        ' Generate a name for the firewall rule
        Dim ruleName As String = "Block_" & Path.GetFileNameWithoutExtension(programPath)

        ' Create the firewall rule command
        Dim command As String = $"advfirewall firewall add rule name=""{ruleName}"" dir=out program=""{programPath}"" action=block"

        ' Run the command
        RunNetshCommand(command)
    End Sub

    Public Sub UnblockInternetAccess(ByVal programPath As String)
        ' Generate the name of the firewall rule to be removed
        Dim ruleName As String = "Block_" & Path.GetFileNameWithoutExtension(programPath)

        ' Create the firewall rule removal command
        Dim command As String = $"advfirewall firewall delete rule name=""{ruleName}"" program=""{programPath}"""

        ' Run the command
        RunNetshCommand(command)
    End Sub

    Private Sub RunNetshCommand(ByVal command As String)
        ' Create a new process to run the network shell command
        Dim processInfo As New ProcessStartInfo With {
            .FileName = "netsh",
            .Arguments = command,
            .WindowStyle = ProcessWindowStyle.Hidden,
            .CreateNoWindow = True,
            .UseShellExecute = False,
            .RedirectStandardOutput = True
        }

        ' Run the process and capture the output
        Using netshProcess As Process = Process.Start(processInfo)
            netshProcess.WaitForExit()

            Dim output As String = netshProcess.StandardOutput.ReadToEnd()

            ' Check if the command was successful
            If netshProcess.ExitCode <> 0 Then
                Throw New Exception($"Failed to execute netsh command: {output}")
            End If
        End Using
    End Sub

End Class
