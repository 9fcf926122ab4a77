<TestFixture>
Public Class ScratchTests
    Inherits WindowWithTabs
    Private Function PageCall(method As String, ParamArray args() As Object) As Object
        Dim r = CType(bar.TabCollection(0).AssociatedInstance, BrowserApplication).getGWBHook.InvokeBoundObject("polarity.keyboardAPI", method, args)
        Pump()
        Return r
    End Function
    <Test>
    Public Sub Scratch()
        Dim before = Application.OpenForms.Count
        PageCall("showConsole")
        Console.WriteLine("console: " & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType.Name & ":" & f.Visible)))
        PageCall("showDevTools")
        Console.WriteLine("dev: " & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType.Name & ":" & f.Visible)))
        Try
            Clipboard.SetText(Url("c"))
            PageCall("pasteAndGo")
            Console.WriteLine("paste: " & CType(bar.TabCollection(0).AssociatedInstance, BrowserApplication).getGWBHook.Address)
        Catch ex As Exception
            Console.WriteLine("paste ex " & ex.ToString)
        End Try
        PageCall("printPage")
        PageCall("focusOmnibar")
        Console.WriteLine("focus " & CType(bar.TabCollection(0).AssociatedInstance, BrowserApplication).WaterMarkTextBox1.Focused)
        PageCall("addNewTab", Url("b"))
        Console.WriteLine("tabs " & Tabs())
        Try
            PageCall("restoreMostRecentTab")
        Catch ex As Exception
            Console.WriteLine("restore none: " & ex.GetType.Name & " " & ex.InnerException?.GetType.Name)
        End Try
        For Each f In Application.OpenForms.Cast(Of Form).ToArray
            If f IsNot main Then f.Dispose()
        Next
    End Sub
End Class
