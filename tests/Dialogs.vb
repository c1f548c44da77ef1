Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices
Imports Xunit

' The programs' windows share one screen and one registry, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Helpers for driving the programs' forms: start a program, answer each modal window that an action
' opens, and raise the clicks that only a mouse can give.
Module Dialogs

    ' Starts the program as its Main does and hands its main window, once shown, to the steps, which
    ' must end the program.
    Sub Run(Of T As Form)(ByVal app As WindowsFormsApplicationBase, ByVal steps As Action(Of T))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
            timer.Stop()
            steps(Application.OpenForms.OfType(Of T)().Single(Function(f) f.Visible))
        End Sub
        timer.Start()
        app.Run(New String() {})
    End Sub

    ' Runs the action and answers, in turn, each modal window that it opens with the next reply
    ' (a window past the replies is closed). Returns what each window said: a message box's text,
    ' or a form's name.
    Function Answer(ByVal action As Action, ByVal ParamArray replies() As Action(Of Form)) As List(Of String)
        Dim said As New List(Of String)
        Dim last As Form = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
            Dim top As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
            If top Is Nothing OrElse top Is last Then Return
            last = top
            Dim text As FieldInfo = top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            said.Add(If(text Is Nothing, top.Name, CStr(text.GetValue(top))))
            Dim reply As Action(Of Form) = If(said.Count <= replies.Length, replies(said.Count - 1), Sub(f) f.Close())
            ' A reply that fails closes its window, so that a failing test ends.
            top.BeginInvoke(New Action(Sub()
                Try
                    reply(top)
                Catch ex As Exception
                    said.Add(ex.Message)
                    top.Close()
                End Try
            End Sub))
        End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return said
    End Function

    ' A reply that presses the window's button with this text, as a message box's OK or Cancel.
    Function Press(ByVal text As String) As Action(Of Form)
        Return Sub(f) Buttons(f).First(Function(b) b.Text = text).PerformClick()
    End Function

    Private Function Buttons(ByVal parent As Control) As IEnumerable(Of Button)
        Return parent.Controls.OfType(Of Button)().Concat(parent.Controls.Cast(Of Control)().SelectMany(AddressOf Buttons))
    End Function

    ' Raises a mouse event, such as OnClick, on a control that has no PerformClick.
    Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub
End Module

' Each test starts with no window open.
Public MustInherit Class FormTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub
End Class
