''' <summary>
''' Answers the modal windows (message boxes, dialogs) that a job shows, so a test can run the
''' job as a user does. Each answer is taken by the next modal window, in order.
''' </summary>
Public Class Modal
    Implements IDisposable

    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Seen As New List(Of Form)
    Private WithEvents Tick As New Timer With {.Interval = 100}
    ''' <summary>The text of every modal window answered, title first.</summary>
    Public ReadOnly Texts As New List(Of String)

    ''' <summary>Answers the next modal window with the given action on it.</summary>
    Public Sub Answer(ByVal a As Action(Of Form))
        Answers.Enqueue(a)
        Tick.Start()
    End Sub

    ''' <summary>Closes the next modal window with the given result.</summary>
    Public Sub Close(ByVal r As DialogResult)
        Answer(Sub(f) f.DialogResult = r)
    End Sub

    ''' <summary>Types a file name into the next open / save dialog and presses its Open / Save button.</summary>
    Public Sub PickFile(ByVal FileName As String)
        Answer(Sub(d)
                   d.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                   CType(d.AcceptButton, Button).PerformClick()
               End Sub)
    End Sub

    Private Sub Tick_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tick.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Only a window a user sees: the progress window waits hidden (Opacity 0) at first.
            If f.Modal AndAlso f.Visible AndAlso f.Opacity > 0 AndAlso Not Seen.Contains(f) AndAlso Answers.Count > 0 Then
                Seen.Add(f)
                ' Mono's message box draws its text, which it keeps in a private field.
                Dim Msg As Reflection.FieldInfo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Texts.Add(f.Text & ":" & If(Msg Is Nothing, "", Msg.GetValue(f) & "|") & String.Join("|", AllText(f)))
                Answers.Dequeue()(f)
            End If
        Next
        If Answers.Count = 0 Then Tick.Stop()
    End Sub

    Private Shared Function AllText(ByVal c As Control) As IEnumerable(Of String)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x.Text}.Concat(AllText(x)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Tick.Dispose()
    End Sub
End Class
