''' <summary>
''' Drives the settings dialog through its OK and Cancel buttons and checks, through
''' Geral.IncludeDateFlag and a second dialog, that OK stores the unchecked box and Cancel keeps the
''' stored value; each test first stores True so the box opens checked.
''' </summary>
Public Class ConfigTests

    <Fact>
    Public Sub OkStoresTheBoxAndTheDialogOpensShowingIt()
        SetIncludeDate(True)
        Using dialog As New Global.protecaoTela.config
            dialog.Show()
            Assert.True(dialog.CheckBox1.Checked)
            dialog.CheckBox1.Checked = False
            dialog.setOK.PerformClick()
            Assert.Equal(DialogResult.OK, dialog.DialogResult)
        End Using
        Assert.False(Global.protecaoTela.Geral.IncludeDateFlag)
        ' A new dialog has to load the stored value itself, so here it opens unchecked.
        Using dialog As New Global.protecaoTela.config
            dialog.Show()
            Assert.False(dialog.CheckBox1.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub CancelKeepsTheStoredValue()
        SetIncludeDate(True)
        Using dialog As New Global.protecaoTela.config
            dialog.Show()
            dialog.CheckBox1.Checked = False
            dialog.setCancel.PerformClick()
            Assert.Equal(DialogResult.Cancel, dialog.DialogResult)
        End Using
        Assert.True(Global.protecaoTela.Geral.IncludeDateFlag)
    End Sub
End Class
