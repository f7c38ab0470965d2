Imports System.IO
Imports System.Reflection

Public Class LinkTests
    Inherits FormTest

    <Fact>
    Public Sub LinkHandsTheAddressToTheSystem()
        ' Mono looks the address up on PATH before its xdg-open fallback (which fails here), so a
        ' script at <dir>/http:/author-site.example records that the address was handed on.
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim opened = Path.Combine(dir, "opened")
        Dim script = Path.Combine(dir, "http:", "author-site.example")
        Directory.CreateDirectory(Path.GetDirectoryName(script))
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$0"" > '" & opened & "'" & vbLf)
        Process.Start("chmod", "+x " & script).WaitForExit()
        Dim savedPath = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", dir & ":" & savedPath)
        Try
            Dim f = Show()
            Try
                GetType(Form1).GetMethod("LinkLabel1_LinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).
                    Invoke(f, {f.LinkLabel1, New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0))})
            Catch ex As TargetInvocationException
                ' Mono 6.8's xdg-open fallback fails after the PATH lookup.
            End Try
            Assert.True(WaitFor(Function() File.Exists(opened), 3000))
            Assert.EndsWith("author-site.example", File.ReadAllText(opened).Trim())
        Finally
            Environment.SetEnvironmentVariable("PATH", savedPath)
            Directory.Delete(dir, True)
        End Try
    End Sub
End Class
