Imports System.Collections.Generic
Imports System.Reflection

''' <summary>
''' Answers the message boxes a job shows (Mono's modal MessageBoxForm) with a chosen button, and
''' keeps their texts, so a test can drive a job that asks or tells the user something.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Public Answer As DialogResult
    Private WithEvents timer As New Timer()

    Public Sub New(ByVal answer As DialogResult)
        Me.Answer = answer
        timer.Interval = 50
        timer.Start()
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each form As Form In Application.OpenForms
            If form.GetType().Name = "MessageBoxForm" AndAlso form.Visible Then
                Dim field As FieldInfo = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Texts.Add(If(field Is Nothing, form.Text, CStr(field.GetValue(form))))
                form.DialogResult = Answer
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        timer.Dispose()
    End Sub

End Class
