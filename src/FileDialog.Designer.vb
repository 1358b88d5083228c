<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileDialog
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileDialog))
        Me.lvFiles = New System.Windows.Forms.ListView()
        Me.cmMenu = New System.Windows.Forms.ContextMenu()
        Me.miOpen = New System.Windows.Forms.MenuItem()
        Me.imgFiles = New System.Windows.Forms.ImageList()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.ipTxt = New Microsoft.WindowsCE.Forms.InputPanel(Me.components)
        Me.imgFilesVGA = New System.Windows.Forms.ImageList()
        Me.cmbPath = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'lvFiles
        '
        Me.lvFiles.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.lvFiles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvFiles.ContextMenu = Me.cmMenu
        Me.lvFiles.FullRowSelect = True
        Me.lvFiles.Location = New System.Drawing.Point(3, 93)
        Me.lvFiles.Name = "lvFiles"
        Me.lvFiles.Size = New System.Drawing.Size(234, 200)
        Me.lvFiles.SmallImageList = Me.imgFiles
        Me.lvFiles.TabIndex = 0
        Me.lvFiles.View = System.Windows.Forms.View.List
        '
        'cmMenu
        '
        Me.cmMenu.MenuItems.Add(Me.miOpen)
        '
        'miOpen
        '
        Me.miOpen.Text = "Open"
        '
        'imgFiles
        '
        Me.imgFiles.ImageSize = New System.Drawing.Size(24, 24)
        Me.imgFiles.Images.Clear()
        Me.imgFiles.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Icon))
        Me.imgFiles.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Icon))
        Me.imgFiles.Images.Add(CType(resources.GetObject("resource2"), System.Drawing.Icon))
        Me.imgFiles.Images.Add(CType(resources.GetObject("resource3"), System.Drawing.Icon))
        Me.imgFiles.Images.Add(CType(resources.GetObject("resource4"), System.Drawing.Icon))
        Me.imgFiles.Images.Add(CType(resources.GetObject("resource5"), System.Drawing.Icon))
        Me.imgFiles.Images.Add(CType(resources.GetObject("resource6"), System.Drawing.Icon))
        '
        'txtFileName
        '
        Me.txtFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileName.Location = New System.Drawing.Point(3, 296)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(234, 21)
        Me.txtFileName.TabIndex = 1
        '
        'imgFilesVGA
        '
        Me.imgFilesVGA.ImageSize = New System.Drawing.Size(48, 48)
        Me.imgFilesVGA.Images.Clear()
        Me.imgFilesVGA.Images.Add(CType(resources.GetObject("resource7"), System.Drawing.Icon))
        Me.imgFilesVGA.Images.Add(CType(resources.GetObject("resource8"), System.Drawing.Icon))
        Me.imgFilesVGA.Images.Add(CType(resources.GetObject("resource9"), System.Drawing.Icon))
        Me.imgFilesVGA.Images.Add(CType(resources.GetObject("resource10"), System.Drawing.Icon))
        Me.imgFilesVGA.Images.Add(CType(resources.GetObject("resource11"), System.Drawing.Icon))
        Me.imgFilesVGA.Images.Add(CType(resources.GetObject("resource12"), System.Drawing.Icon))
        Me.imgFilesVGA.Images.Add(CType(resources.GetObject("resource13"), System.Drawing.Icon))
        '
        'cmbPath
        '
        Me.cmbPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.cmbPath.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmbPath.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmbPath.Location = New System.Drawing.Point(3, 68)
        Me.cmbPath.Name = "cmbPath"
        Me.cmbPath.Size = New System.Drawing.Size(234, 22)
        Me.cmbPath.TabIndex = 2
        '
        'FileDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.Controls.Add(Me.cmbPath)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.lvFiles)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Name = "FileDialog"
        Me.Text = "iFonz Search File"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        ' The screen size after ResumeLayout, so that the anchored controls follow it, and AutoScroll
        ' after that: Mono anchors to the scrolled area, which still holds the designer's layout.
        Me.ClientSize = Screen.PrimaryScreen.Bounds.Size
        Me.AutoScroll = True

    End Sub
    Friend WithEvents lvFiles As System.Windows.Forms.ListView
    Friend WithEvents imgFiles As System.Windows.Forms.ImageList
    Friend WithEvents cmMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents miOpen As System.Windows.Forms.MenuItem
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents ipTxt As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents imgFilesVGA As System.Windows.Forms.ImageList
    Friend WithEvents cmbPath As System.Windows.Forms.ComboBox
End Class
