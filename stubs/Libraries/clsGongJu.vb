' Stand-in for the maintenance platform's library clsGongJu: account database names and the tool's
' registration with the platform. The platform is a host program that is not here: it counts as
' installed when the setting PINGTAI (an environment variable) names an existing folder.
Imports System.IO

Namespace clsGongJu

    Public Class clsGongJu

        Public ErrMsg As String

        ''' <summary>UFDATA_account_year, or "" with the reason in ErrMsg. The flag has no meaning here.</summary>
        Public Function GetTongDBName(ByVal flag As Boolean, ByVal account As String, ByVal year As Integer) As String
            If Not account Like "###" Then
                ErrMsg = "帐套号必须是三位数字。"
                Return ""
            End If
            Return "UFDATA_" & account & "_" & year
        End Function

        ''' <summary>
        ''' Registers the tool in the platform's tool list: 1 added, 2 updated, 3 registered but the
        ''' platform's LOGO was not copied, -1 no bin/Config.TST beside the tool, -2 no platform, -7 any
        ''' other failure.
        ''' </summary>
        Public Function PingTaiZHuCe(ByVal toolPath As String, ByVal toolCode As String, ByVal version As String) As Integer
            Try
                Dim platform As String = Environment.GetEnvironmentVariable("PINGTAI")
                If platform = "" OrElse Not Directory.Exists(platform) Then Return -2
                Dim toolBin As String = Path.Combine(New clsSystem.clsSystem().GetFilePath(toolPath), "bin")
                If Not File.Exists(Path.Combine(toolBin, "Config.TST")) Then Return -1

                Dim listFile As String = Path.Combine(platform, "GongJu.lst")
                Dim lines As New List(Of String)
                If File.Exists(listFile) Then lines.AddRange(File.ReadAllLines(listFile))
                Dim result As Integer = 1
                Dim at As Integer = lines.FindIndex(Function(line) line.StartsWith(toolCode & vbTab))
                If at >= 0 Then
                    lines(at) = toolCode & vbTab & toolPath : result = 2
                Else
                    lines.Add(toolCode & vbTab & toolPath)
                End If
                File.WriteAllLines(listFile, lines)

                Dim logo As String = Path.Combine(platform, "LOGO")
                If File.Exists(logo) Then
                    Try
                        File.Copy(logo, Path.Combine(toolBin, "LOGO"), True)
                    Catch
                        Return 3
                    End Try
                End If
                Return result
            Catch
                Return -7
            End Try
        End Function

    End Class

End Namespace
