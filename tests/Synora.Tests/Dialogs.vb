Imports System.Reflection

''' <summary>
''' Answers the message boxes and file dialogs that the program opens while a test runs: a timer
''' on the test's thread ticks inside their modal loops, records each message box's text and
''' closes it, and types the given file name into a file dialog and presses its Open/Save button.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public FileName As String
    Public Answer As DialogResult = DialogResult.OK
    Private ReadOnly timer As New Timer With {.Interval = 100}

    Public Sub New(Optional fileName As String = Nothing)
        Me.FileName = fileName
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
    End Sub

    Private Shared Function Field(obj As Object, name As String) As Object
        Dim t = obj.GetType()
        Do While t IsNot Nothing
            Dim f = t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
            If f IsNot Nothing Then Return f.GetValue(obj)
            t = t.BaseType
        Loop
        Return Nothing
    End Function

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Messages.Add(CStr(Field(f, "msgbox_text")))
                f.DialogResult = Answer
            ElseIf f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                Dim dialog = Field(f, "owner")
                If FileName Is Nothing Then
                    f.DialogResult = DialogResult.Cancel
                Else
                    CType(Field(dialog, "fileNameComboBox"), ComboBox).Text = FileName
                    CType(Field(dialog, "openSaveButton"), Button).PerformClick()
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        timer.Dispose()
    End Sub
End Class
