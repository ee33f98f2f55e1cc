<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnAddLink = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAddLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEditLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDeleteLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuCopyLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.txtOpen = New System.Windows.Forms.TextBox()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnCopyLink = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(12, 35)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(380, 196)
        Me.ListBox1.TabIndex = 0
        '
        'btnUp
        '
        Me.btnUp.Image = CType(resources.GetObject("btnUp.Image"), System.Drawing.Image)
        Me.btnUp.Location = New System.Drawing.Point(398, 35)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(75, 40)
        Me.btnUp.TabIndex = 7
        Me.btnUp.UseVisualStyleBackColor = True
        '
        'btnDown
        '
        Me.btnDown.Image = CType(resources.GetObject("btnDown.Image"), System.Drawing.Image)
        Me.btnDown.Location = New System.Drawing.Point(398, 81)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(75, 40)
        Me.btnDown.TabIndex = 8
        Me.btnDown.UseVisualStyleBackColor = True
        '
        'btnAddLink
        '
        Me.btnAddLink.BackColor = System.Drawing.Color.LightGreen
        Me.btnAddLink.Location = New System.Drawing.Point(12, 266)
        Me.btnAddLink.Name = "btnAddLink"
        Me.btnAddLink.Size = New System.Drawing.Size(110, 23)
        Me.btnAddLink.TabIndex = 2
        Me.btnAddLink.Text = "Добави Нов Линк"
        Me.btnAddLink.UseVisualStyleBackColor = False
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.OrangeRed
        Me.btnDelete.Location = New System.Drawing.Point(12, 295)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(110, 23)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "Изтрий Линк"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnGo
        '
        Me.btnGo.BackColor = System.Drawing.Color.White
        Me.btnGo.Location = New System.Drawing.Point(322, 266)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(70, 52)
        Me.btnGo.TabIndex = 6
        Me.btnGo.Text = "Зареди !"
        Me.btnGo.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMenuToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(479, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuMenuToolStripMenuItem
        '
        Me.MnuMenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAddLinkToolStripMenuItem, Me.MnuEditLinkToolStripMenuItem, Me.MnuDeleteLinkToolStripMenuItem, Me.ToolStripSeparator1, Me.MnuCopyLinkToolStripMenuItem, Me.ToolStripSeparator2, Me.MnuSearchToolStripMenuItem, Me.ToolStripSeparator4, Me.MnuExportToolStripMenuItem, Me.ToolStripSeparator3, Me.MnuAboutToolStripMenuItem})
        Me.MnuMenuToolStripMenuItem.Name = "MnuMenuToolStripMenuItem"
        Me.MnuMenuToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.MnuMenuToolStripMenuItem.Text = "Меню"
        '
        'MnuAddLinkToolStripMenuItem
        '
        Me.MnuAddLinkToolStripMenuItem.Name = "MnuAddLinkToolStripMenuItem"
        Me.MnuAddLinkToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.MnuAddLinkToolStripMenuItem.Text = "Добави Нов Линк"
        '
        'MnuEditLinkToolStripMenuItem
        '
        Me.MnuEditLinkToolStripMenuItem.Name = "MnuEditLinkToolStripMenuItem"
        Me.MnuEditLinkToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.MnuEditLinkToolStripMenuItem.Text = "Редактирай линк"
        '
        'MnuDeleteLinkToolStripMenuItem
        '
        Me.MnuDeleteLinkToolStripMenuItem.Name = "MnuDeleteLinkToolStripMenuItem"
        Me.MnuDeleteLinkToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.MnuDeleteLinkToolStripMenuItem.Text = "Изтрий линк"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(168, 6)
        '
        'MnuCopyLinkToolStripMenuItem
        '
        Me.MnuCopyLinkToolStripMenuItem.Name = "MnuCopyLinkToolStripMenuItem"
        Me.MnuCopyLinkToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.MnuCopyLinkToolStripMenuItem.Text = "Копирай линк"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(168, 6)
        '
        'MnuSearchToolStripMenuItem
        '
        Me.MnuSearchToolStripMenuItem.Name = "MnuSearchToolStripMenuItem"
        Me.MnuSearchToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.MnuSearchToolStripMenuItem.Text = "Търси"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(168, 6)
        '
        'MnuExportToolStripMenuItem
        '
        Me.MnuExportToolStripMenuItem.Name = "MnuExportToolStripMenuItem"
        Me.MnuExportToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.MnuExportToolStripMenuItem.Text = "Експорт в HTML"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(168, 6)
        '
        'MnuAboutToolStripMenuItem
        '
        Me.MnuAboutToolStripMenuItem.Name = "MnuAboutToolStripMenuItem"
        Me.MnuAboutToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.MnuAboutToolStripMenuItem.Text = "За автора"
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSearch.Location = New System.Drawing.Point(398, 196)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 50)
        Me.btnSearch.TabIndex = 10
        Me.btnSearch.Text = "Търси"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Location = New System.Drawing.Point(12, 240)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(380, 20)
        Me.TextBox1.TabIndex = 1
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(268, 317)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(43, 30)
        Me.ListBox2.TabIndex = 13
        Me.ListBox2.Visible = False
        '
        'txtOpen
        '
        Me.txtOpen.Location = New System.Drawing.Point(219, 317)
        Me.txtOpen.Multiline = True
        Me.txtOpen.Name = "txtOpen"
        Me.txtOpen.Size = New System.Drawing.Size(43, 30)
        Me.txtOpen.TabIndex = 14
        Me.txtOpen.Visible = False
        '
        'btnAbout
        '
        Me.btnAbout.Location = New System.Drawing.Point(398, 295)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(75, 23)
        Me.btnAbout.TabIndex = 11
        Me.btnAbout.Text = "За автора"
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 325)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(479, 22)
        Me.StatusStrip1.TabIndex = 17
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel1.Text = "Линкове:"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel2.Text = "---"
        '
        'btnCopyLink
        '
        Me.btnCopyLink.Location = New System.Drawing.Point(128, 295)
        Me.btnCopyLink.Name = "btnCopyLink"
        Me.btnCopyLink.Size = New System.Drawing.Size(110, 23)
        Me.btnCopyLink.TabIndex = 5
        Me.btnCopyLink.Text = "Копирай"
        Me.btnCopyLink.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gold
        Me.Button2.Location = New System.Drawing.Point(128, 266)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Редактирай линк"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btnExport
        '
        Me.btnExport.BackColor = System.Drawing.Color.White
        Me.btnExport.Image = CType(resources.GetObject("btnExport.Image"), System.Drawing.Image)
        Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExport.Location = New System.Drawing.Point(398, 127)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 63)
        Me.btnExport.TabIndex = 9
        Me.btnExport.Text = "Експорт в HTML"
        Me.btnExport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnExport.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(479, 347)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnCopyLink)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.txtOpen)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.btnGo)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnAddLink)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.ListBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Линкове"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnAddLink As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents MnuMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents txtOpen As System.Windows.Forms.TextBox
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents btnCopyLink As System.Windows.Forms.Button
    Friend WithEvents MnuAddLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuDeleteLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuCopyLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents MnuEditLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel

End Class
