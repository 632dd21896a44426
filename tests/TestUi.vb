''' <summary>
''' Test helper: runs UI code on the test thread while a timer answers the modal dialogs
''' (message boxes, prompts) that the code under test opens, and records their text.
''' </summary>
Public Module TestUi

    ''' <summary>
    ''' Runs action; every modal form that opens meanwhile is handed to answer (default: closed),
    ''' and the text of each message box is returned in order.
    ''' </summary>
    Public Function RunAnswering(action As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f.Modal AndAlso Not handled.Contains(f) Then
                        handled.Add(f)
                        seen.Add(DialogText(f))
                        ' Answered after this tick returns, so a dialog that the answer opens in turn
                        ' is seen by the next tick.
                        Dim target = f
                        f.BeginInvoke(New MethodInvoker(Sub() If answer Is Nothing Then target.Close() Else answer(target)))
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
            Pump()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>The message of a Mono message box, or the title of any other dialog.</summary>
    Public Function DialogText(f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If field IsNot Nothing Then Return CStr(field.GetValue(f))
        Return f.Text
    End Function

    ''' <summary>Lets queued window messages and timers run for a short while.</summary>
    Public Sub Pump(Optional milliseconds As Integer = 200)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

End Module
