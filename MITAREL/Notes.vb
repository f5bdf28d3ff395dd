''' <summary>
''' Notes kept in notes.txt in the program folder: read when the form loads, written by Save and
''' when the form closes.
''' </summary>
Public Class Notes

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The window opens inside frmMain as an MDI child.
        Me.MdiParent = frmMain
    End Sub

    Private Sub Notes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo vError
        If IO.File.Exists(My.Application.Info.DirectoryPath & "\notes.txt") Then
            NotesText.Text = IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\notes.txt")
        End If
        Exit Sub
vError:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Notes, Load", Application.ProductName)
    End Sub

    Private Sub SaveNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveNotes.Click
        On Error GoTo vError
        IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\notes.txt", NotesText.Text)
        Exit Sub
vError:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Notes, Save", Application.ProductName)
    End Sub

    Private Sub Notes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveNotes_Click(SaveNotes, New System.EventArgs())
    End Sub
End Class
