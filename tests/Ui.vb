Imports System.Reflection

''' <summary>
''' Drives the program's modal windows from a test: each answer is applied, in order, to the next
''' modal window that opens while the action runs (message boxes included), as a user would.
''' </summary>
Public Module Ui
    ''' <summary>Texts of the message boxes answered in the last Run.</summary>
    Public Messages As New List(Of String)

    Public Sub Run(ByVal action As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim handled As New HashSet(Of Form)
        Messages.Clear()
        Dim tm As New Timer With {.Interval = 150}
        AddHandler tm.Tick, Sub()
                                Dim top = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not handled.Contains(f))
                                If top Is Nothing Then Exit Sub
                                handled.Add(top)
                                If pending.Count = 0 Then
                                    Messages.Add("UNEXPECTED " & top.GetType().Name & ": " & MessageText(top))
                                    top.DialogResult = DialogResult.Cancel
                                    top.Close()
                                Else
                                    Dim work = pending.Dequeue()
                                    top.BeginInvoke(Sub() work(top))
                                End If
                            End Sub
        tm.Start()
        Try
            action()
        Finally
            tm.Stop()
            tm.Dispose()
        End Try
        Assert.True(pending.Count = 0, "dialogs not shown: " & pending.Count & " " & String.Join(" | ", Messages))
    End Sub

    ''' <summary>Answers a message box with the given button, keeping its text in Messages.</summary>
    Public Function Answer(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f)
                   Messages.Add(MessageText(f))
                   f.DialogResult = result
                   f.Close()
               End Sub
    End Function

    ''' <summary>Works on the dialog of type T while it is shown.</summary>
    Public Function OnDialog(Of T As Form)(ByVal work As Action(Of T)) As Action(Of Form)
        Return Sub(f)
                   Assert.IsType(Of T)(f)
                   work(DirectCast(f, T))
               End Sub
    End Function

    Private Function MessageText(ByVal f As Form) As String
        Dim fld = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If fld Is Nothing Then Return f.Text
        Return CStr(fld.GetValue(f))
    End Function
End Module
