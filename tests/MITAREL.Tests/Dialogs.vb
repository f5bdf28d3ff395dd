Imports System.Reflection

''' <summary>
''' Answers the message boxes and file dialogs that a job opens, in the order given, and keeps the
''' text of every message box, so that no test leaves a dialog waiting. An answer is a
''' DialogResult for a message box, or a Func(Of DialogResult) called while the box is shown (OK
''' when none is left or the next answer is neither), or a path
''' for a file dialog or the text for an input box (Nothing, or none left, cancels it).
''' </summary>
Public NotInheritable Class Dialogs
    Implements IDisposable

    Private ReadOnly Answers As New Queue(Of Object)
    Private WithEvents Poll As New Timer With {.Interval = 20}
    Public ReadOnly Messages As New List(Of String)
    ' Windows answered while they are still on screen; a dialog shown again is answered again.
    Private ReadOnly Answered As New HashSet(Of Form)

    Public Sub New(ParamArray answers() As Object)
        For Each answer In answers
            Me.Answers.Enqueue(answer)
        Next
        Poll.Start()
    End Sub

    Private Sub Poll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Poll.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not open.Visible OrElse Not Answered.Add(open) Then Continue For
            Dim forget As EventHandler = Nothing
            forget = Sub(s, a)
                         Answered.Remove(open)
                         RemoveHandler open.VisibleChanged, forget
                     End Sub
            AddHandler open.VisibleChanged, forget
            Select Case open.GetType().Name
                Case "MessageBoxForm"
                    Messages.Add(CStr(Field(open, "msgbox_text")))
                    If Answers.Count > 0 AndAlso TypeOf Answers.Peek() Is Func(Of DialogResult) Then
                        open.DialogResult = CType(Answers.Dequeue(), Func(Of DialogResult))()
                    Else
                        open.DialogResult = If(Answers.Count > 0 AndAlso TypeOf Answers.Peek() Is DialogResult, CType(Answers.Dequeue(), DialogResult), DialogResult.OK)
                    End If
                Case "DialogForm"
                    ' The file name is given to the dialog and its window closed, as its own
                    ' buttons would, without the checks and questions of Mono's file view. As its
                    ' OK button does, CleanupOnClose first tells it that this close is no cancel.
                    Dim path As String = If(Answers.Count > 0, CStr(Answers.Dequeue()), Nothing)
                    Dim dialog As FileDialog = CType(Field(open, "owner"), FileDialog)
                    If path IsNot Nothing Then
                        dialog.FileName = path
                        GetType(FileDialog).GetMethod("CleanupOnClose", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dialog, Nothing)
                    End If
                    open.DialogResult = If(path Is Nothing, DialogResult.Cancel, DialogResult.OK)
                Case "Form"
                    ' Mono's InputBox: a plain modal form with a text box; Nothing cancels it.
                    If open.Modal Then
                        Dim text As String = If(Answers.Count > 0, CStr(Answers.Dequeue()), Nothing)
                        If text IsNot Nothing Then open.Controls.OfType(Of TextBox)().First().Text = text
                        open.DialogResult = If(text Is Nothing, DialogResult.Cancel, DialogResult.OK)
                    End If
            End Select
        Next
    End Sub

    Private Shared Function Field(ByVal owner As Object, ByVal name As String) As Object
        Dim type As Type = owner.GetType()
        Do While type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing
            type = type.BaseType
        Loop
        Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Poll.Stop()
        Poll.Dispose()
    End Sub
End Class
