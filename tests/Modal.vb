Imports System.Reflection
Imports Xunit

''' <summary>
''' Answers the modal windows that an action opens. A timer started before the action hands each
''' new window, in turn, to the next answer; a window beyond the answers, or one that an answer
''' left open, is closed so that the test fails instead of waiting.
''' </summary>
Module Modal

    Public Sub Answer(ByVal act As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim seen As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim answered As Integer = 0
        Dim waited As Integer = 0
        Dim stuck As Boolean = False
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick,
            Sub()
                Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(o) o.Visible AndAlso Not seen.Contains(o))
                If f Is Nothing Then
                    waited += 1
                    If waited > 5 AndAlso answered > 0 AndAlso seen.Last().Visible Then
                        stuck = True
                        seen.Last().Close()
                    End If
                    Return
                End If
                seen.Add(f)
                waited = 0
                answered += 1
                If answered > answers.Length Then
                    f.Close()
                Else
                    answers(answered - 1)(f)
                End If
            End Sub
        t.Start()
        Try
            act()
        Finally
            t.Dispose()
        End Try
        Assert.False(stuck, "A window stayed open after its answer.")
        Assert.Equal(answers.Length, answered)
    End Sub

    ''' <summary>
    ''' Raises one of a control's events through its protected On... method, or hands it a key
    ''' message through ProcessKeyMessage, as Windows would.
    ''' </summary>
    Public Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As Object)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' What a window shows: its title, the text of its controls and a message box's message.
    ''' </summary>
    Public Function Shown(ByVal c As Control) As String
        Dim message As FieldInfo = c.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim s As String = c.Text
        If message IsNot Nothing Then s &= " " & CStr(message.GetValue(c))
        For Each child As Control In c.Controls
            s &= " " & Shown(child)
        Next
        Return s
    End Function

End Module
