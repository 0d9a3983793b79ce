Partial Class frmSetting
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lblInputFile As System.Windows.Forms.Label
    Friend WithEvents txtInputFile As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputFile As System.Windows.Forms.TextBox
    Friend WithEvents lblOutputFile As System.Windows.Forms.Label
    Friend WithEvents txtDataFile As System.Windows.Forms.TextBox
    Friend WithEvents lblDataFile As System.Windows.Forms.Label
    Friend WithEvents btnOutputFile As System.Windows.Forms.Button
    Friend WithEvents btnInputFile As System.Windows.Forms.Button
    Friend WithEvents cboFormat As System.Windows.Forms.ComboBox
    Friend WithEvents lblFormat As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnDataFile As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.cboFormat = New System.Windows.Forms.ComboBox
        Me.lblFormat = New System.Windows.Forms.Label
        Me.btnDataFile = New System.Windows.Forms.Button
        Me.btnOutputFile = New System.Windows.Forms.Button
        Me.btnInputFile = New System.Windows.Forms.Button
        Me.txtDataFile = New System.Windows.Forms.TextBox
        Me.lblDataFile = New System.Windows.Forms.Label
        Me.txtOutputFile = New System.Windows.Forms.TextBox
        Me.lblOutputFile = New System.Windows.Forms.Label
        Me.txtInputFile = New System.Windows.Forms.TextBox
        Me.lblInputFile = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(464, 166)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnClose)
        Me.TabPage1.Controls.Add(Me.btnSave)
        Me.TabPage1.Controls.Add(Me.cboFormat)
        Me.TabPage1.Controls.Add(Me.lblFormat)
        Me.TabPage1.Controls.Add(Me.btnDataFile)
        Me.TabPage1.Controls.Add(Me.btnOutputFile)
        Me.TabPage1.Controls.Add(Me.btnInputFile)
        Me.TabPage1.Controls.Add(Me.txtDataFile)
        Me.TabPage1.Controls.Add(Me.lblDataFile)
        Me.TabPage1.Controls.Add(Me.txtOutputFile)
        Me.TabPage1.Controls.Add(Me.lblOutputFile)
        Me.TabPage1.Controls.Add(Me.txtInputFile)
        Me.TabPage1.Controls.Add(Me.lblInputFile)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(456, 140)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Setting"
        '
        'btnClose
        '
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Location = New System.Drawing.Point(224, 112)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 23)
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "&Close"
        '
        'btnSave
        '
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Location = New System.Drawing.Point(152, 112)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 23)
        Me.btnSave.TabIndex = 16
        Me.btnSave.Text = "&Save"
        '
        'cboFormat
        '
        Me.cboFormat.Items.AddRange(New Object() {"CSV", "TAB", "XML"})
        Me.cboFormat.Location = New System.Drawing.Point(128, 80)
        Me.cboFormat.Name = "cboFormat"
        Me.cboFormat.Size = New System.Drawing.Size(136, 21)
        Me.cboFormat.TabIndex = 15
        Me.cboFormat.Text = "CSV"
        '
        'lblFormat
        '
        Me.lblFormat.Location = New System.Drawing.Point(8, 80)
        Me.lblFormat.Name = "lblFormat"
        Me.lblFormat.TabIndex = 14
        Me.lblFormat.Text = "Default Format"
        '
        'btnDataFile
        '
        Me.btnDataFile.BackColor = System.Drawing.Color.LightGray
        Me.btnDataFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDataFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDataFile.Location = New System.Drawing.Point(376, 56)
        Me.btnDataFile.Name = "btnDataFile"
        Me.btnDataFile.Size = New System.Drawing.Size(64, 23)
        Me.btnDataFile.TabIndex = 13
        Me.btnDataFile.Text = "Browse"
        '
        'btnOutputFile
        '
        Me.btnOutputFile.BackColor = System.Drawing.Color.LightGray
        Me.btnOutputFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOutputFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOutputFile.Location = New System.Drawing.Point(376, 32)
        Me.btnOutputFile.Name = "btnOutputFile"
        Me.btnOutputFile.Size = New System.Drawing.Size(64, 23)
        Me.btnOutputFile.TabIndex = 12
        Me.btnOutputFile.Text = "Browse"
        '
        'btnInputFile
        '
        Me.btnInputFile.BackColor = System.Drawing.Color.LightGray
        Me.btnInputFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInputFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInputFile.Location = New System.Drawing.Point(376, 8)
        Me.btnInputFile.Name = "btnInputFile"
        Me.btnInputFile.Size = New System.Drawing.Size(64, 23)
        Me.btnInputFile.TabIndex = 11
        Me.btnInputFile.Text = "Browse"
        '
        'txtDataFile
        '
        Me.txtDataFile.Location = New System.Drawing.Point(128, 56)
        Me.txtDataFile.Name = "txtDataFile"
        Me.txtDataFile.Size = New System.Drawing.Size(240, 20)
        Me.txtDataFile.TabIndex = 5
        Me.txtDataFile.Text = ""
        '
        'lblDataFile
        '
        Me.lblDataFile.Location = New System.Drawing.Point(8, 56)
        Me.lblDataFile.Name = "lblDataFile"
        Me.lblDataFile.Size = New System.Drawing.Size(120, 23)
        Me.lblDataFile.TabIndex = 4
        Me.lblDataFile.Text = "Default Database File"
        '
        'txtOutputFile
        '
        Me.txtOutputFile.Location = New System.Drawing.Point(128, 32)
        Me.txtOutputFile.Name = "txtOutputFile"
        Me.txtOutputFile.Size = New System.Drawing.Size(240, 20)
        Me.txtOutputFile.TabIndex = 3
        Me.txtOutputFile.Text = ""
        '
        'lblOutputFile
        '
        Me.lblOutputFile.Location = New System.Drawing.Point(8, 32)
        Me.lblOutputFile.Name = "lblOutputFile"
        Me.lblOutputFile.TabIndex = 2
        Me.lblOutputFile.Text = "Default Output File"
        '
        'txtInputFile
        '
        Me.txtInputFile.Location = New System.Drawing.Point(128, 8)
        Me.txtInputFile.Name = "txtInputFile"
        Me.txtInputFile.Size = New System.Drawing.Size(240, 20)
        Me.txtInputFile.TabIndex = 1
        Me.txtInputFile.Text = ""
        '
        'lblInputFile
        '
        Me.lblInputFile.Location = New System.Drawing.Point(8, 8)
        Me.lblInputFile.Name = "lblInputFile"
        Me.lblInputFile.TabIndex = 0
        Me.lblInputFile.Text = "Default Input File"
        '
        'frmSetting
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(482, 182)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Setting"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
