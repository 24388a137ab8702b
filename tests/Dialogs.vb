Imports System.Reflection

''' <summary>
''' Answers the program's windows from inside its own process, as a user would. At each idle moment
''' of a message loop, the next step in line is offered the newest visible window of that loop's
''' thread that no step has taken yet; a step returns False to leave the window for a later step.
''' </summary>
Friend Module Dialogs
    ''' <summary>Title and text of each window taken, in order.</summary>
    Friend ReadOnly Seen As New List(Of String)
    Private ReadOnly Steps As New Queue(Of Func(Of Form, Boolean))
    Private ReadOnly Taken As New HashSet(Of Form)

    Friend Sub Answer(ByVal ParamArray answers() As Func(Of Form, Boolean))
        SyncLock Steps
            Seen.Clear()
            Steps.Clear()
            For Each Step1 In answers
                Steps.Enqueue(Step1)
            Next
        End SyncLock
        RemoveHandler Application.Idle, AddressOf OnIdle
        AddHandler Application.Idle, AddressOf OnIdle
    End Sub

    Friend ReadOnly Property Pending As Integer
        Get
            Return Steps.Count
        End Get
    End Property

    ''' <summary>A step that presses the button with this text on a message box or input box.</summary>
    Friend Function Press(ByVal buttonText As String) As Func(Of Form, Boolean)
        Return Function(Window) Click(Window, buttonText)
    End Function

    ''' <summary>The window's title, "|", and its text.</summary>
    Friend Function CaptionOf(ByVal window As Form) As String
        Return window.Text & "|" & TextOf(window)
    End Function

    ''' <summary>The text a message box shows, or the prompt and answer of an input box.</summary>
    Friend Function TextOf(ByVal window As Form) As String
        Dim Field As FieldInfo = window.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If Field IsNot Nothing Then Return CStr(Field.GetValue(window))
        Dim Parts As New List(Of String)
        For Each Item As Control In window.Controls
            If TypeOf Item Is Label OrElse TypeOf Item Is TextBox Then Parts.Add(Item.Text)
        Next
        Return String.Join(vbLf, Parts)
    End Function

    Friend Function Click(ByVal window As Form, ByVal buttonText As String) As Boolean
        For Each Item As Control In window.Controls
            If TypeOf Item Is Button AndAlso Item.Text = buttonText Then Return Push(CType(Item, Button))
        Next
        Return False
    End Function

    Friend Function Push(ByVal button As Button) As Boolean
        ' Pressed once this idle moment is over, since the press may open a window of its own.
        button.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick))
        Return True
    End Function

    Private Sub OnIdle(ByVal sender As Object, ByVal e As EventArgs)
        SyncLock Steps
            If Steps.Count = 0 Then Return
            For Index As Integer = Application.OpenForms.Count - 1 To 0 Step -1
                Dim Window As Form = Application.OpenForms(Index)
                If Window.Visible AndAlso Not Window.InvokeRequired AndAlso Not Taken.Contains(Window) Then
                    Dim Caption As String = CaptionOf(Window)
                    If Steps.Peek()(Window) Then
                        Taken.Add(Window)
                        Seen.Add(Caption)
                        Steps.Dequeue()
                    End If
                    Return
                End If
            Next
        End SyncLock
    End Sub
End Module
