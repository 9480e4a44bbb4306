' Stand-in for the product's installers (ServerSetup.exe, ClientSetup.exe, DatabaseSetup.exe,
' ToolsSetup.exe and DocumentationSetup.exe), which are other programs and are not here. It
' appends its own file name and the folder it was started in to setup.log in that folder, and ends.
Module SetupStandIn

    Sub Main()
        Dim sFolder As String = System.IO.Directory.GetCurrentDirectory()
        Dim sName As String = System.IO.Path.GetFileName(Environment.GetCommandLineArgs()(0))
        System.IO.File.AppendAllText(System.IO.Path.Combine(sFolder, "setup.log"), sName & " " & sFolder & vbNewLine)
    End Sub

End Module
