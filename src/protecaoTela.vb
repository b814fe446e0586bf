''' <summary>
''' Shows the current time in a label and closes on a key press or on a mouse click on the form or
''' the label. The cursor is hidden on load and shown again on closing. Each refresh, from load and
''' from the timer, re-reads the date setting from the registry, so a change applies while the form
''' is open.
''' </summary>
Public Class protecaoTela

    Dim LastMousePosition As Point

    Private Sub ClockTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClockTimer.Tick
        RefreshClock()
    End Sub

    Private Sub RefreshClock()
        If Geral.IncludeDateFlag Then
            ' With the date on, the label holds two lines: the date, then the time.
            currentTime.Text = Now.ToLongDateString & vbCrLf & Now.ToLongTimeString
        Else
            currentTime.Text = Now.ToLongTimeString
        End If
    End Sub

    Private Sub protecaoTela_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Cursor.Show()
    End Sub

    Private Sub protecaoTela_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Me.Close()
    End Sub

    Private Sub protecaoTela_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Cursor.Hide()
        RefreshClock()
    End Sub

    Private Sub protecaoTela_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, currentTime.MouseDown
        Me.Close()
    End Sub

    Private Sub protecaoTela_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the label vertically centred and as wide as the form.
        currentTime.Location = New Point(0, CInt((Me.Height - currentTime.Height) / 2))
        currentTime.Size = New Size(Me.Width, currentTime.Height)
    End Sub
End Class
