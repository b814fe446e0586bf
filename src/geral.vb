''' <summary>
''' Routes the first command-line argument to one of two dialogs and reads the per-user registry
''' setting that decides whether the clock shows the date.
''' </summary>
Module Geral

    'args as arguments
    ' /C or no arg = Configuration
    ' /S = Screensaver

    <STAThread()> _
    Sub Main()

        Dim args As String = ""
        If My.Application.CommandLineArgs.Count > 0 Then
            args = My.Application.CommandLineArgs(0).ToUpper
        End If

        If args = "" Then
            args = "/C"
        End If

        ' Only the first two characters count, after upper-casing, so "/c:1234" opens the settings
        ' dialog, as does an empty argument list.
        If Left(args, 2) = "/C" Then
            config.ShowDialog()
        ElseIf Left(args, 2) = "/S" Then
            protecaoTela.ShowDialog()
        Else
            Exit Sub
        End If

    End Sub

    Function IncludeDateFlag() As Boolean
        Dim key As Microsoft.Win32.RegistryKey
        ' Stays False when the key or value is missing or reading fails.
        IncludeDateFlag = False

        Try
            key = My.Computer.Registry.CurrentUser.OpenSubKey("Software\MyCompany\protecaoTela")
            If Not key Is Nothing Then
                Dim objVal As Object = key.GetValue("IncludeDate")
                If Not objVal Is Nothing Then IncludeDateFlag = CBool(objVal)
                key.Close()
            End If
        Catch ex As Exception
            'Nothing.
        Finally
            key = Nothing
        End Try

    End Function
End Module
