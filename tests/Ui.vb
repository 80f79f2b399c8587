Imports System.Reflection

''' <summary>
''' Drives the program's modal windows from a test: each reply is applied, in order, to the next
''' modal window that opens while the action runs (message boxes included), as a user would. A
''' window that no reply expects is closed, and noted in Messages as UNEXPECTED.
''' </summary>
Public Module Ui
    ''' <summary>Texts of the message boxes shown in the last Run.</summary>
    Public Messages As New List(Of String)

    Public Sub Run(ByVal action As Action, ByVal ParamArray replies() As Reply)
        Dim pending As New List(Of Reply)(replies)
        Dim handled As New HashSet(Of Form)
        Messages.Clear()
        Dim tm As New Timer With {.Interval = 150}
        Dim deadline = Now.AddSeconds(120)
        AddHandler tm.Tick, Sub()
                                If Now > deadline Then
                                    ' A window that no reply moves on: close it, so the test fails instead of hanging.
                                    For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                        Messages.Add("TIMEOUT " & f.GetType().Name & ": " & MessageText(f))
                                        f.Close()
                                    Next
                                End If
                                Dim top = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not handled.Contains(f))
                                If top Is Nothing Then Exit Sub
                                handled.Add(top)
                                Dim work As Action(Of Form)
                                If pending.Count > 0 AndAlso pending(0).Fits(top) Then
                                    work = pending(0).Work
                                    pending.RemoveAt(0)
                                Else
                                    work = Sub(f)
                                               Messages.Add("UNEXPECTED " & f.GetType().Name & ": " & MessageText(f))
                                               f.Close()
                                           End Sub
                                End If
                                top.BeginInvoke(Sub()
                                                    Try
                                                        work(top)
                                                    Catch ex As Exception
                                                        Messages.Add("ERROR " & ex.ToString())
                                                        top.Close()
                                                    End Try
                                                End Sub)
                            End Sub
        tm.Start()
        Try
            action()
        Finally
            tm.Stop()
            tm.Dispose()
        End Try
        Assert.True(pending.Count = 0 AndAlso Not Messages.Any(Function(m) m.StartsWith("UNEXPECTED") OrElse m.StartsWith("ERROR") OrElse m.StartsWith("TIMEOUT")),
                    "dialogs not shown: " & pending.Count & " | " & String.Join(" | ", Messages))
    End Sub

    ''' <summary>Answers a message box with the given button, keeping its text in Messages.</summary>
    Public Function Answer(ByVal result As DialogResult) As Reply
        Return New Reply(AddressOf IsMessageBox, Sub(f)
                                                     Messages.Add(MessageText(f))
                                                     f.DialogResult = result
                                                     f.Close()
                                                 End Sub)
    End Function

    ''' <summary>Works on the dialog of type T while it is shown.</summary>
    Public Function OnDialog(Of T As Form)(ByVal work As Action(Of T)) As Reply
        Return New Reply(Function(f) TypeOf f Is T, Sub(f) work(DirectCast(f, T)))
    End Function

    ''' <summary>Types the path into the open/save file dialog and presses its Save/Open button.</summary>
    Public Function ChooseFile(ByVal path As String) As Reply
        Return New Reply(Function(f) f.GetType().Name = "DialogForm",
                         Sub(f)
                             Dim all = Descendants(f)
                             all.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                             all.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                         End Sub)
    End Function

    Private Function Descendants(ByVal c As Control) As List(Of Control)
        Dim all As New List(Of Control) From {c}
        For Each k As Control In c.Controls
            all.AddRange(Descendants(k))
        Next
        Return all
    End Function

    Public Class Reply
        Public ReadOnly Fits As Func(Of Form, Boolean)
        Public ReadOnly Work As Action(Of Form)
        Public Sub New(ByVal fitting As Func(Of Form, Boolean), ByVal doing As Action(Of Form))
            Fits = fitting
            Work = doing
        End Sub
    End Class

    Private Function IsMessageBox(ByVal f As Form) As Boolean
        Return f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance) IsNot Nothing
    End Function

    Private Function MessageText(ByVal f As Form) As String
        If Not IsMessageBox(f) Then Return f.Text
        Return CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
    End Function
End Module
