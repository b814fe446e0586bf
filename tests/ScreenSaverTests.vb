Imports System.Reflection

Public Class ScreenSaverTests

    ''' <summary>
    ''' Calls the protected On* method of Control by reflection, so the form's own handlers run as
    ''' they would for real key or mouse input.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Control, ByVal handler As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    <Fact>
    Public Sub ShowsTheTimeFullScreenAndClosesOnAKey()
        SetIncludeDate(Nothing)
        Dim saver As New Global.protecaoTela.protecaoTela
        ' Asked for before Show: a bare Xvfb has no window manager to maximize the form.
        Assert.Equal(FormBorderStyle.None, saver.FormBorderStyle)
        Assert.Equal(FormWindowState.Maximized, saver.WindowState)
        Assert.True(saver.TopMost)
        Dim before As String = Now.ToLongTimeString
        saver.Show()
        ' The second reading covers the clock moving on by a second between taking before and the
        ' label being filled at Show.
        Assert.Contains(saver.currentTime.Text, {before, Now.ToLongTimeString})
        Raise(saver, "OnKeyDown", New KeyEventArgs(Keys.Space))
        ' The handler closes the form, and a shown modeless form is disposed on Close.
        Assert.True(saver.IsDisposed)
    End Sub

    <Fact>
    Public Sub AClickOnTheClockClosesItToo()
        Dim saver As New Global.protecaoTela.protecaoTela
        saver.Show()
        Raise(saver.currentTime, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        Assert.True(saver.IsDisposed)
    End Sub

    <Fact>
    Public Sub EachTickReadsTheDateSetting()
        SetIncludeDate(Nothing)
        Using saver As New Global.protecaoTela.protecaoTela
            saver.Show()
            ' With no key stored, the label holds the time alone, with no date line.
            Assert.DoesNotContain(vbCrLf, saver.currentTime.Text)
            SetIncludeDate(True)
            ' Pumping messages for 1.5 seconds lets the form's timer tick, so the label must pick
            ' up the newly stored True.
            Dim waitUntil As Date = Now.AddSeconds(1.5)
            Do While Now < waitUntil
                Application.DoEvents()
            Loop
            Assert.StartsWith(Now.ToLongDateString & vbCrLf, saver.currentTime.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ResizeCentresTheLabelAcrossTheForm()
        Using saver As New Global.protecaoTela.protecaoTela
            saver.Show()
            saver.WindowState = FormWindowState.Normal
            saver.currentTime.Height = 120
            saver.ClientSize = New Drawing.Size(1024, 768)
            ' Worked example: (768 - 120) / 2 = 324, so the label spans the full 1024 width and is
            ' centred vertically.
            Assert.Equal(New Drawing.Rectangle(0, 324, 1024, 120), saver.currentTime.Bounds)
        End Using
    End Sub
End Class
