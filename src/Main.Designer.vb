<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Main
    Inherits MetroFramework.Forms.MetroForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.cboChampion = New System.Windows.Forms.ComboBox()
        Me.lblChampion = New System.Windows.Forms.Label()
        Me.cboRole = New System.Windows.Forms.ComboBox()
        Me.cboStats = New System.Windows.Forms.ComboBox()
        Me.lblRole = New System.Windows.Forms.Label()
        Me.lblStats = New System.Windows.Forms.Label()
        Me.btnAssignMasteries = New System.Windows.Forms.Button()
        Me.lblClientVersion = New System.Windows.Forms.LinkLabel()
        Me.lblVersion = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.MetroRadioButton1 = New MetroFramework.Controls.MetroRadioButton()
        Me.MetroRadioButton2 = New MetroFramework.Controls.MetroRadioButton()
        Me.MetroRadioButton3 = New MetroFramework.Controls.MetroRadioButton()
        Me.MetroButton1 = New MetroFramework.Controls.MetroButton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboChampion
        '
        Me.cboChampion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboChampion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboChampion.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.cboChampion.FormattingEnabled = True
        Me.cboChampion.Location = New System.Drawing.Point(23, 63)
        Me.cboChampion.Name = "cboChampion"
        Me.cboChampion.Size = New System.Drawing.Size(210, 29)
        Me.cboChampion.TabIndex = 0
        '
        'lblChampion
        '
        Me.lblChampion.AutoSize = True
        Me.lblChampion.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblChampion.Location = New System.Drawing.Point(23, 30)
        Me.lblChampion.Name = "lblChampion"
        Me.lblChampion.Size = New System.Drawing.Size(118, 23)
        Me.lblChampion.TabIndex = 1
        Me.lblChampion.Text = "Champion: "
        '
        'cboRole
        '
        Me.cboRole.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboRole.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboRole.Enabled = False
        Me.cboRole.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.cboRole.FormattingEnabled = True
        Me.cboRole.Location = New System.Drawing.Point(244, 63)
        Me.cboRole.Name = "cboRole"
        Me.cboRole.Size = New System.Drawing.Size(210, 29)
        Me.cboRole.TabIndex = 2
        '
        'cboStats
        '
        Me.cboStats.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboStats.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboStats.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.cboStats.FormattingEnabled = True
        Me.cboStats.Location = New System.Drawing.Point(23, 292)
        Me.cboStats.Name = "cboStats"
        Me.cboStats.Size = New System.Drawing.Size(196, 29)
        Me.cboStats.TabIndex = 3
        '
        'lblRole
        '
        Me.lblRole.AutoSize = True
        Me.lblRole.Enabled = False
        Me.lblRole.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblRole.Location = New System.Drawing.Point(239, 30)
        Me.lblRole.Name = "lblRole"
        Me.lblRole.Size = New System.Drawing.Size(79, 23)
        Me.lblRole.TabIndex = 4
        Me.lblRole.Text = "Role: "
        '
        'lblStats
        '
        Me.lblStats.AutoSize = True
        Me.lblStats.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblStats.Location = New System.Drawing.Point(23, 259)
        Me.lblStats.Name = "lblStats"
        Me.lblStats.Size = New System.Drawing.Size(161, 23)
        Me.lblStats.TabIndex = 5
        Me.lblStats.Text = "Stats for Role: "
        '
        'btnAssignMasteries
        '
        Me.btnAssignMasteries.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnAssignMasteries.Location = New System.Drawing.Point(20, 163)
        Me.btnAssignMasteries.Name = "btnAssignMasteries"
        Me.btnAssignMasteries.Size = New System.Drawing.Size(228, 57)
        Me.btnAssignMasteries.TabIndex = 8
        Me.btnAssignMasteries.Text = "Assign Masteries"
        Me.btnAssignMasteries.UseVisualStyleBackColor = True
        '
        'lblClientVersion
        '
        Me.lblClientVersion.AutoSize = True
        Me.lblClientVersion.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblClientVersion.LinkColor = System.Drawing.Color.Blue
        Me.lblClientVersion.Location = New System.Drawing.Point(18, 399)
        Me.lblClientVersion.Name = "lblClientVersion"
        Me.lblClientVersion.Size = New System.Drawing.Size(171, 17)
        Me.lblClientVersion.TabIndex = 9
        Me.lblClientVersion.TabStop = True
        Me.lblClientVersion.Text = "Version: check manually"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblVersion.LinkColor = System.Drawing.Color.Blue
        Me.lblVersion.Location = New System.Drawing.Point(18, 378)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(109, 17)
        Me.lblVersion.TabIndex = 10
        Me.lblVersion.TabStop = True
        Me.lblVersion.Text = "Version x.x.x.x"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(244, 292)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(-28, -149)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(85, 17)
        Me.LinkLabel1.TabIndex = 12
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "LinkLabel1"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(195, 292)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(-97, -128)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(85, 17)
        Me.LinkLabel2.TabIndex = 14
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "LinkLabel2"
        '
        'MetroRadioButton1
        '
        Me.MetroRadioButton1.Location = New System.Drawing.Point(256, 122)
        Me.MetroRadioButton1.Name = "MetroRadioButton1"
        Me.MetroRadioButton1.Size = New System.Drawing.Size(198, 26)
        Me.MetroRadioButton1.TabIndex = 16
        Me.MetroRadioButton1.Text = "Presets only more AP"
        '
        'MetroRadioButton2
        '
        Me.MetroRadioButton2.Location = New System.Drawing.Point(256, 97)
        Me.MetroRadioButton2.Name = "MetroRadioButton2"
        Me.MetroRadioButton2.Size = New System.Drawing.Size(198, 26)
        Me.MetroRadioButton2.TabIndex = 17
        Me.MetroRadioButton2.Text = "Presets only less AP"
        '
        'MetroRadioButton3
        '
        Me.MetroRadioButton3.Checked = True
        Me.MetroRadioButton3.Location = New System.Drawing.Point(43, 97)
        Me.MetroRadioButton3.Name = "MetroRadioButton3"
        Me.MetroRadioButton3.Size = New System.Drawing.Size(164, 26)
        Me.MetroRadioButton3.TabIndex = 18
        Me.MetroRadioButton3.TabStop = True
        Me.MetroRadioButton3.Text = "Show all presets"
        '
        'MetroButton1
        '
        Me.MetroButton1.Location = New System.Drawing.Point(422, 292)
        Me.MetroButton1.Name = "MetroButton1"
        Me.MetroButton1.Size = New System.Drawing.Size(32, 32)
        Me.MetroButton1.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroButton1.TabIndex = 19
        Me.MetroButton1.Text = "*"
        Me.MetroButton1.UseStyleColors = True
        '
        'Main
        '
        Me.AcceptButton = Me.btnAssignMasteries
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(477, 433)
        Me.Controls.Add(Me.MetroButton1)
        Me.Controls.Add(Me.MetroRadioButton3)
        Me.Controls.Add(Me.MetroRadioButton2)
        Me.Controls.Add(Me.MetroRadioButton1)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblClientVersion)
        Me.Controls.Add(Me.btnAssignMasteries)
        Me.Controls.Add(Me.lblStats)
        Me.Controls.Add(Me.lblRole)
        Me.Controls.Add(Me.cboStats)
        Me.Controls.Add(Me.cboRole)
        Me.Controls.Add(Me.lblChampion)
        Me.Controls.Add(Me.cboChampion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Main"
        Me.Text = "LoL Mastery Tool"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboChampion As ComboBox
    Friend WithEvents lblChampion As Label
    Friend WithEvents cboRole As ComboBox
    Friend WithEvents cboStats As ComboBox
    Friend WithEvents lblRole As Label
    Friend WithEvents lblStats As Label
    Friend WithEvents btnAssignMasteries As Button
    Friend WithEvents lblClientVersion As LinkLabel
    Friend WithEvents lblVersion As LinkLabel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents MetroRadioButton1 As MetroFramework.Controls.MetroRadioButton
    Friend WithEvents MetroRadioButton2 As MetroFramework.Controls.MetroRadioButton
    Friend WithEvents MetroRadioButton3 As MetroFramework.Controls.MetroRadioButton
    Friend WithEvents MetroButton1 As MetroFramework.Controls.MetroButton

End Class
