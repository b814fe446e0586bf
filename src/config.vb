''' <summary>
''' Settings dialog for /C or no argument; Cancel and Escape return Cancel.
''' </summary>
Public Class config

    Private Sub config_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CheckBox1.Checked = Geral.IncludeDateFlag
    End Sub

    Private Sub setOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setOK.Click
        ' Stores the choice where Geral.IncludeDateFlag reads it, creating the key when it is missing.
        Dim key As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\MyCompany\protecaoTela")
        key.SetValue("IncludeDate", CheckBox1.Checked)
        key.Close()
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
