Imports System.Reflection

''' <summary>
''' Answers the message boxes and file dialogs that a job opens, in the order given, and keeps the
''' text of every message box, so that no test leaves a dialog waiting. An answer is a
''' DialogResult for a message box (OK when none is left or the next answer is not one), or a path
''' for a file dialog or the text for an input box (Nothing, or none left, cancels it).
''' </summary>
Public NotInheritable Class Dialogs
    Implements IDisposable

    Private ReadOnly Answers As New Queue(Of Object)
    Private WithEvents Poll As New Timer With {.Interval = 20}
    Public ReadOnly Messages As New List(Of String)

    Public Sub New(ParamArray answers() As Object)
        For Each answer In answers
            Me.Answers.Enqueue(answer)
        Next
        Poll.Start()
    End Sub

    Private Sub Poll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Poll.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Select Case open.GetType().Name
                Case "MessageBoxForm"
                    If open.Visible Then
                        Messages.Add(CStr(Field(open, "msgbox_text")))
                        open.DialogResult = If(Answers.Count > 0 AndAlso TypeOf Answers.Peek() Is DialogResult, CType(Answers.Dequeue(), DialogResult), DialogResult.OK)
                    End If
                Case "DialogForm"
                    Dim dialog As Object = Field(open, "owner")
                    Dim path As String = If(Answers.Count > 0, CStr(Answers.Dequeue()), Nothing)
                    If path Is Nothing Then
                        Run(dialog, "OnClickCancelButton")
                    Else
                        ' Into the file's folder first: a remembered folder that is gone makes Open refuse.
                        Dim view As Object = Field(dialog, "mwfFileView")
                        view.GetType().GetMethod("ChangeDirectory", New Type() {GetType(Object), GetType(String)}).Invoke(view, New Object() {Nothing, IO.Path.GetDirectoryName(IO.Path.GetFullPath(path))})
                        CType(Field(dialog, "fileNameComboBox"), ComboBox).Text = path
                        Run(dialog, "OnClickOpenSaveButton")
                    End If
                Case "Form"
                    ' Mono's InputBox: a plain modal form with a text box; Nothing cancels it.
                    If open.Visible AndAlso open.Modal Then
                        Dim text As String = If(Answers.Count > 0, CStr(Answers.Dequeue()), Nothing)
                        If text IsNot Nothing Then open.Controls.OfType(Of TextBox)().First().Text = text
                        open.DialogResult = If(text Is Nothing, DialogResult.Cancel, DialogResult.OK)
                    End If
            End Select
        Next
    End Sub

    Private Shared Function Member(ByVal owner As Object, ByVal name As String, ByVal find As Func(Of Type, MemberInfo)) As MemberInfo
        Dim type As Type = owner.GetType()
        Do While find(type) Is Nothing
            type = type.BaseType
        Loop
        Return find(type)
    End Function

    Private Shared Function Field(ByVal owner As Object, ByVal name As String) As Object
        Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Return CType(Member(owner, name, Function(t) t.GetField(name, Flags)), FieldInfo).GetValue(owner)
    End Function

    Private Shared Sub Run(ByVal owner As Object, ByVal name As String)
        Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        CType(Member(owner, name, Function(t) t.GetMethod(name, Flags)), MethodInfo).Invoke(owner, New Object() {owner, EventArgs.Empty})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Poll.Stop()
        Poll.Dispose()
    End Sub
End Class
