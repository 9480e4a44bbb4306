Option Explicit On 

Partial Class frmSetup
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lnkServer As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkDoc As System.Windows.Forms.LinkLabel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSetup))
        Me.panMain = New System.Windows.Forms.Panel
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lnkClient = New System.Windows.Forms.LinkLabel
        Me.lnkTools = New System.Windows.Forms.LinkLabel
        Me.lnkDatabase = New System.Windows.Forms.LinkLabel
        Me.lnkExit = New System.Windows.Forms.LinkLabel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lnkDoc = New System.Windows.Forms.LinkLabel
        Me.lnkServer = New System.Windows.Forms.LinkLabel
        Me.pSetupLauncher = New System.Diagnostics.Process
        Me.panMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'panMain
        '
        Me.panMain.BackgroundImage = CType(resources.GetObject("panMain.BackgroundImage"), System.Drawing.Image)
        Me.panMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panMain.Controls.Add(Me.lblVersion)
        Me.panMain.Controls.Add(Me.lnkClient)
        Me.panMain.Controls.Add(Me.lnkTools)
        Me.panMain.Controls.Add(Me.lnkDatabase)
        Me.panMain.Controls.Add(Me.lnkExit)
        Me.panMain.Controls.Add(Me.lblTitle)
        Me.panMain.Controls.Add(Me.lnkDoc)
        Me.panMain.Controls.Add(Me.lnkServer)
        Me.panMain.Cursor = System.Windows.Forms.Cursors.No
        Me.panMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panMain.Location = New System.Drawing.Point(0, 0)
        Me.panMain.Name = "panMain"
        Me.panMain.Size = New System.Drawing.Size(432, 306)
        Me.panMain.TabIndex = 0
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(288, 48)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(128, 16)
        Me.lblVersion.TabIndex = 11
        Me.lblVersion.Text = "v1.0"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lnkClient
        '
        Me.lnkClient.BackColor = System.Drawing.Color.White
        Me.lnkClient.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkClient.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkClient.Location = New System.Drawing.Point(232, 248)
        Me.lnkClient.Name = "lnkClient"
        Me.lnkClient.Size = New System.Drawing.Size(179, 18)
        Me.lnkClient.TabIndex = 10
        Me.lnkClient.TabStop = True
        Me.lnkClient.Text = "Install Client Application"
        Me.lnkClient.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lnkTools
        '
        Me.lnkTools.BackColor = System.Drawing.Color.Transparent
        Me.lnkTools.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkTools.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkTools.Location = New System.Drawing.Point(360, 176)
        Me.lnkTools.Name = "lnkTools"
        Me.lnkTools.Size = New System.Drawing.Size(48, 18)
        Me.lnkTools.TabIndex = 9
        Me.lnkTools.TabStop = True
        Me.lnkTools.Text = "Tools"
        Me.lnkTools.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lnkDatabase
        '
        Me.lnkDatabase.BackColor = System.Drawing.Color.White
        Me.lnkDatabase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkDatabase.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkDatabase.Location = New System.Drawing.Point(320, 224)
        Me.lnkDatabase.Name = "lnkDatabase"
        Me.lnkDatabase.Size = New System.Drawing.Size(88, 18)
        Me.lnkDatabase.TabIndex = 8
        Me.lnkDatabase.TabStop = True
        Me.lnkDatabase.Text = "Create database"
        Me.lnkDatabase.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lnkExit
        '
        Me.lnkExit.BackColor = System.Drawing.Color.White
        Me.lnkExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkExit.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkExit.Location = New System.Drawing.Point(16, 272)
        Me.lnkExit.Name = "lnkExit"
        Me.lnkExit.Size = New System.Drawing.Size(32, 16)
        Me.lnkExit.TabIndex = 7
        Me.lnkExit.TabStop = True
        Me.lnkExit.Text = "Exit"
        Me.lnkExit.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(216, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(200, 40)
        Me.lblTitle.TabIndex = 5
        Me.lblTitle.Text = "Multiple Setup Selection Screen"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lnkDoc
        '
        Me.lnkDoc.BackColor = System.Drawing.Color.Transparent
        Me.lnkDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkDoc.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkDoc.Location = New System.Drawing.Point(328, 200)
        Me.lnkDoc.Name = "lnkDoc"
        Me.lnkDoc.Size = New System.Drawing.Size(81, 18)
        Me.lnkDoc.TabIndex = 2
        Me.lnkDoc.TabStop = True
        Me.lnkDoc.Text = "Documentation"
        Me.lnkDoc.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lnkServer
        '
        Me.lnkServer.BackColor = System.Drawing.Color.White
        Me.lnkServer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkServer.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkServer.Location = New System.Drawing.Point(232, 272)
        Me.lnkServer.Name = "lnkServer"
        Me.lnkServer.Size = New System.Drawing.Size(179, 18)
        Me.lnkServer.TabIndex = 1
        Me.lnkServer.TabStop = True
        Me.lnkServer.Text = "Install Server Application"
        Me.lnkServer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pSetupLauncher
        '
        Me.pSetupLauncher.SynchronizingObject = Me
        '
        'frmSetup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(432, 306)
        Me.Controls.Add(Me.panMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Multiple Setup Selection Screen"
        Me.panMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents panMain As System.Windows.Forms.Panel
    Friend WithEvents lnkTools As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkExit As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkDatabase As System.Windows.Forms.LinkLabel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents pSetupLauncher As System.Diagnostics.Process
    Friend WithEvents lnkClient As System.Windows.Forms.LinkLabel
End Class
