' Forms on several test threads at once crash Mono's drawing library.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows a Form1 as the program does, and closes each message box it raises, keeping its text.
''' </summary>
Friend Class FormDriver
    Implements IDisposable

    Friend ReadOnly Form As New Form1
    Friend ReadOnly Messages As New List(Of String)
    Private WithEvents Closer As New Timer With {.Interval = 50}

    Sub New()
        Form.Show()
        Closer.Start()
    End Sub

    ' Under Mono a message box is a form whose text is in its private field msgbox_text.
    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot Form).ToList()
            Messages.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
            box.Close()
        Next
    End Sub

    ''' <summary>Pumps the form's messages until the condition holds or the seconds run out.</summary>
    Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 5) As Boolean
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ''' <summary>Selects a port and opens it; a machine with no serial port gets one name to choose.</summary>
    Sub OpenPort()
        If Form.ComPort.Items.Count = 0 Then Form.ComPort.Items.Add("COM1")
        Form.ComPort.SelectedIndex = 0
        Form.OpenPortBut.PerformClick()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Closer.Dispose()
        Form.Dispose()
    End Sub
End Class
