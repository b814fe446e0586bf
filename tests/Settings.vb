Imports Microsoft.Win32

Friend Module Settings

    ' Nothing removes the key, "" leaves the key without IncludeDate, anything else is stored as IncludeDate.
    Sub SetIncludeDate(ByVal value As Object)
        Registry.CurrentUser.DeleteSubKeyTree("Software\MyCompany\protecaoTela", False)
        If value Is Nothing Then Return
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\MyCompany\protecaoTela")
            If Not "".Equals(value) Then key.SetValue("IncludeDate", value)
        End Using
    End Sub
End Module
