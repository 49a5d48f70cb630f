Imports System.IO

''' <summary>Lays bin/Config.TST and the platform folder anew and opens frmMain as the program does.</summary>
Module Helpers

    Public ReadOnly ExeDir As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly ConfigFile As String = Path.Combine(ExeDir, "bin", "Config.TST")

    ''' <summary>A fresh bin/Config.TST from Config.sql, then the given SQL on it; Nothing leaves no file.</summary>
    Public Sub LayConfig(Optional ByVal sql As String = "")
        File.Delete(ConfigFile)
        If sql Is Nothing Then Return
        Sqlite(File.ReadAllText(Path.Combine(ExeDir, "Config.sql")) & sql)
    End Sub

    ''' <summary>Runs SQL on an SQLite file (Config.TST unless named) with the sqlite3 shell; its output.</summary>
    Public Function Sqlite(ByVal sql As String, Optional ByVal dbFile As String = Nothing) As String
        Dim start As New ProcessStartInfo("sqlite3", """" & If(dbFile, ConfigFile) & """")
        start.UseShellExecute = False : start.RedirectStandardInput = True : start.RedirectStandardOutput = True
        Using p As Process = Process.Start(start)
            p.StandardInput.Write(sql) : p.StandardInput.Close()
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    ''' <summary>A new, empty platform folder in PINGTAI.</summary>
    Public Sub LayPlatform()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "pingtai-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("PINGTAI", folder)
    End Sub

    ''' <summary>frmMain started and loaded as Sub Main does, with modMain's path as at the program's start.</summary>
    Public Function OpenMain() As frmMain
        modMain.SysDBName = "\bin\Config.TST"
        Dim frm As New frmMain
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Public Sub CloseAllForms()
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            frm.Close()
        Next
    End Sub

    Public Sub Click(ByVal button As Button)
        button.PerformClick()
        Application.DoEvents()
    End Sub

End Module
