Imports System.Reflection
Imports Xunit

''' <summary>
''' Answers the modal windows that an action opens. A timer started before the action hands each
''' new window, in turn, to the next answer.
''' </summary>
Module Modal

    Public Sub Answer(ByVal act As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim seen As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim answered As Integer = 0
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick,
            Sub()
                Dim f As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                If seen.Contains(f) OrElse Not f.Visible Then Return
                seen.Add(f)
                answered += 1
                If answered = answers.Length Then t.Stop()
                answers(answered - 1)(f)
            End Sub
        t.Start()
        Try
            act()
        Finally
            t.Stop()
        End Try
        Assert.Equal(answers.Length, answered)
    End Sub

    ''' <summary>
    ''' Raises a key press on a window, as typing it there would.
    ''' </summary>
    Public Sub Press(ByVal c As Control, ByVal key As Char)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyPressEventArgs(key)})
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
