' Shows a menu of links that each start a separate installer executable from a sibling folder of
' the application's startup directory. Every link handler passes a folder and file name to
' launchExternalSetup, which loads them into the shared pSetupLauncher and starts it. The database
' installer first needs a Yes to a data-loss warning, and the tools installer runs only when a
' network connection is available.
Option Explicit On 


Public Class frmSetup

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub lnkExit_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkExit.LinkClicked
        Close()
    End Sub

#Region "Private Const Declarations"
    ''' <summary>
    ''' These are bare file names, and each is started from the folder one level above the startup
    ''' path that matches its link, for example ServerSetup.exe from ..\Server.
    ''' </summary>
    Private Const mcFILE_NAME_DBSETUP As String = "DatabaseSetup.exe"
    Private Const mcFILE_NAME_TOOLS As String = "ToolsSetup.exe"
    Private Const mcFILE_NAME_SERVER As String = "ServerSetup.exe"
    Private Const mcFILE_NAME_CLIENT As String = "ClientSetup.exe"
    Private Const mcFILE_NAME_DOC As String = "DocumentationSetup.exe"

#End Region

    Private Sub lnkServer_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkServer.LinkClicked
        ' With a startup path of C:\Setup\Bin this passes C:\Setup\Bin\..\Server, which resolves
        ' to C:\Setup\Server.
        launchExternalSetup(Application.StartupPath & "\..\Server", mcFILE_NAME_SERVER)
    End Sub

    Private Sub lnkDatabase_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDatabase.LinkClicked
        ' Only an explicit Yes starts the database installer; answering No does nothing.
        If MsgBox("This action will destroy any data in your database. You should create any relevant backups before proceeding. Do you really want to proceed ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Warning !") = MsgBoxResult.Yes Then
            launchExternalSetup(Application.StartupPath & "\..\Database", mcFILE_NAME_DBSETUP)
        End If
    End Sub

    Private Sub lnkTools_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkTools.LinkClicked
        ' This only checks that some network connection is up, not that any particular host can be
        ' reached.
        If checkForNetworkConnection() = True Then
            launchExternalSetup(Application.StartupPath & "\..\Tools", mcFILE_NAME_TOOLS)
        Else
            MsgBox("You must have a network connection to install this product !", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub lnkClient_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkClient.LinkClicked
        launchExternalSetup(Application.StartupPath & "\..\Client", mcFILE_NAME_CLIENT)
    End Sub

    Private Sub lnkDoc_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDoc.LinkClicked
        launchExternalSetup(Application.StartupPath & "\..\Documentation", mcFILE_NAME_DOC)
    End Sub

    Private Function checkForNetworkConnection() As Boolean
        Return My.Computer.Network.IsAvailable
    End Function

    'Launches the setup based on the directory supplied, after performing rudimentary error checking.
    Private Sub launchExternalSetup(ByVal WorkingDirectory As String, ByVal FileName As String)

        Try
            ' The one launcher is reused on every click, so both fields are overwritten each time
            ' before Start is called.
            pSetupLauncher.StartInfo.WorkingDirectory = WorkingDirectory
            pSetupLauncher.StartInfo.FileName = FileName
            pSetupLauncher.Start()
        Catch oEx As Exception
            MsgBox("An error occured while starting the " & FileName & " setup application." & vbNewLine & oEx.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

End Class
