' Stands in for the WScript.Shell COM object of Windows Script Host, which does not exist here.
' CreateObject("WScript.Shell") finds this class by its ProgId. Popup shows a real message box.
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WshShell

    ''' <summary>
    ''' Shows text with the buttons, icon and default button that type asks for (Windows' MB_ flags,
    ''' whose values match MessageBoxButtons, MessageBoxIcon and MessageBoxDefaultButton) and returns
    ''' the code of the button pressed, which matches DialogResult, or -1 when secondsToWait ran out.
    ''' </summary>
    Public Function Popup(ByVal text As String, Optional ByVal secondsToWait As Integer = 0, Optional ByVal title As String = "Windows Script Host", Optional ByVal type As Integer = 0) As Integer
        Dim TimedOut As Boolean = False
        Dim Clock As New Timer()
        If secondsToWait > 0 Then
            Clock.Interval = secondsToWait * 1000
            AddHandler Clock.Tick, Sub()
                                       Clock.Stop()
                                       TimedOut = True
                                       ' The message box is the newest window.
                                       Application.OpenForms(Application.OpenForms.Count - 1).Close()
                                   End Sub
            Clock.Start()
        End If
        Dim Pressed As DialogResult = MessageBox.Show(text, title, CType(type And &HF, MessageBoxButtons), CType(type And &HF0, MessageBoxIcon), CType(type And &H300, MessageBoxDefaultButton))
        Clock.Dispose()
        If TimedOut Then Return -1
        Return Pressed
    End Function

End Class
