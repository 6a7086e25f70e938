Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's body on a thread of its own, as a program's UI thread, and answers the message
''' boxes and dialogs it opens with a timer. 在子's tests share this file.
''' </summary>
Friend Module UiTest

    ''' <summary>
    ''' Runs body on a new thread, then cleanUp on the same thread, and rethrows what body threw.
    ''' </summary>
    Sub OnUiThread(ByVal body As Action, Optional ByVal cleanUp As Action = Nothing)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(Sub()
                                               Try
                                                   body()
                                               Catch ex As Exception
                                                   failure = ex
                                               Finally
                                                   If cleanUp IsNot Nothing Then cleanUp()
                                               End Try
                                           End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Runs action while a timer answers each modal box or dialog it opens with the next of answers
    ''' (OK once none is left), and returns their texts: a message box's message, a dialog's title.
    ''' A dialog is answered with its accept or cancel button, or its OK or Cancel one; inspect, if given, sees it first.
    ''' </summary>
    Function Answering(ByVal action As Action, ByVal ParamArray answers() As DialogResult) As List(Of String)
        Return Answering(action, Nothing, answers)
    End Function

    Function Answering(ByVal action As Action, ByVal inspect As Action(Of Form), ByVal ParamArray answers() As DialogResult) As List(Of String)
        Dim texts As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    If Not frm.Modal OrElse Not answered.Add(frm) Then Continue For
                    Dim answer As DialogResult = If(texts.Count < answers.Length, answers(texts.Count), DialogResult.OK)
                    Dim message As FieldInfo = frm.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If message IsNot Nothing Then
                        texts.Add(CStr(message.GetValue(frm)))
                        frm.DialogResult = answer
                    Else
                        texts.Add(frm.Text)
                        If inspect IsNot Nothing Then inspect(frm)
                        Dim button As IButtonControl = If(answer = DialogResult.OK, frm.AcceptButton, frm.CancelButton)
                        If button Is Nothing Then button = Buttons(frm).First(Function(b) b.Text = answer.ToString())
                        button.PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    Private Function Buttons(ByVal parent As Control) As IEnumerable(Of Button)
        Return parent.Controls.OfType(Of Button).Concat(parent.Controls.Cast(Of Control).SelectMany(Function(c) Buttons(c)))
    End Function

End Module
