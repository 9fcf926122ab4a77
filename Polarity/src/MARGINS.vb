Imports System.Runtime.InteropServices

''' <summary>
''' Frame margins handed to DwmExtendFrameIntoClientArea, in the order Windows lays them out.
''' </summary>
<StructLayout(LayoutKind.Sequential)>
Public Structure MARGINS
    Public cxLeftWidth As Integer
    Public cxRightWidth As Integer
    Public cyTopHeight As Integer
    Public cyBottomHeight As Integer
End Structure
