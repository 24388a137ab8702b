''' <summary>
''' Runs the program in this process with the arguments it was given, pressing the buttons named in
''' PRODELETER_ANSWERS (separated by "|") in turn, and prints each window it answered, so that a test
''' can watch a run that ends the process with End.
''' </summary>
Module Host
    Sub Main()
        Dim Answers As New List(Of Func(Of Form, Boolean))
        For Each ButtonText As String In Split(Environment.GetEnvironmentVariable("PRODELETER_ANSWERS"), "|")
            Answers.Add(Function(Window)
                            Console.WriteLine(Replace(Replace(CaptionOf(Window), vbCr, ""), vbLf, " "))
                            Return Click(Window, ButtonText)
                        End Function)
        Next
        Dialogs.Answer(Answers.ToArray())
        Module1.Main()
    End Sub
End Module

''' <summary>Starts the host above as a process of its own and returns the windows it answered.</summary>
Friend Module HostRun
    Friend Function Run(ByVal answers As String, ByVal ParamArray arguments() As String) As String()
        Dim Start As New ProcessStartInfo("mono") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Start.Arguments = String.Join(" ", arguments.Select(Function(Argument) "'" & Argument & "'").Prepend("'" & GetType(HostRun).Assembly.Location & "'"))
        Start.EnvironmentVariables("PRODELETER_ANSWERS") = answers
        Using Running As Process = Process.Start(Start)
            If Not Running.WaitForExit(60000) Then Running.Kill()
            Return Split(Running.StandardOutput.ReadToEnd().TrimEnd(), vbLf)
        End Using
    End Function
End Module
