' Test helper: answers the modal windows a form opens while a test runs. Message boxes are recorded
' (caption and text) and closed with the next queued answer (OK when none is queued); any other new
' modal window is handed to OnWindow, which fills it in and closes it.
Imports System.Reflection

Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Captions As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public OnWindow As Action(Of Form)
    Private ReadOnly Seen As New HashSet(Of Form)
    Private ReadOnly Known As New HashSet(Of Form)
    Private WithEvents Clock As New Timer With {.Interval = 20}

    Public Sub New(ParamArray answers As DialogResult())
        For Each a In answers
            Me.Answers.Enqueue(a)
        Next
        For Each f As Form In Application.OpenForms
            Known.Add(f)
        Next
        Clock.Start()
    End Sub

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                If Seen.Add(f) Then
                    Captions.Add(f.Text)
                    Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                    f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                End If
            ElseIf f.Modal AndAlso Not Known.Contains(f) AndAlso Seen.Add(f) AndAlso OnWindow IsNot Nothing Then
                OnWindow(f)
            End If
        Next
    End Sub

    ''' <summary>All recorded message texts, one a line.</summary>
    Public ReadOnly Property Text As String
        Get
            Return String.Join(vbLf, Messages)
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Stop()
        Clock.Dispose()
    End Sub
End Class
