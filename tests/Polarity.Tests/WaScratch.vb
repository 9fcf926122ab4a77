Imports System.IO
<TestFixture>
Public Class WindowsAppsScratch
    Inherits WindowWithTabs
    <Test>
    Public Sub Diag()
        Directory.CreateDirectory(Path.Combine(dir, "OnApps"))
        For Each n In {"A", "B"}
            Dim s As New MSjogren.Samples.ShellLink.VB.ShellShortcut(Path.Combine(dir, "OnApps", n & ".lnk")) With {.Arguments = "js:x", .Description = n}
            s.Save()
        Next
        main.Show()
        main.toggleMenu(True)
        main.refreshIcons()
        Pump()
        Threading.Thread.Sleep(500)
        Pump()
        Console.WriteLine("DBG taskbar " & main.TaskBar.Bounds.ToString & " vis " & main.TaskBar.Visible)
        For Each c As Control In main.TaskBar.Controls
            Console.WriteLine("DBG item " & c.Bounds.ToString & " " & CType(c, TaskBarItem).tempDesc)
        Next
    End Sub
End Class
