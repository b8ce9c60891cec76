Namespace DoDeletePage
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Setting
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序。
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Setting))
        Me.folderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkOpen = New System.Windows.Forms.CheckBox
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.chkFileName = New System.Windows.Forms.CheckBox
        Me.rdoSaveOld = New System.Windows.Forms.RadioButton
        Me.btnBrowseOut = New System.Windows.Forms.Button
        Me.rdoSaveNew = New System.Windows.Forms.RadioButton
        Me.txtOutPut = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt22 = New System.Windows.Forms.TextBox
        Me.txt3 = New System.Windows.Forms.TextBox
        Me.txt21 = New System.Windows.Forms.TextBox
        Me.txt1 = New System.Windows.Forms.TextBox
        Me.rdo3 = New System.Windows.Forms.RadioButton
        Me.rdo2 = New System.Windows.Forms.RadioButton
        Me.rdo1 = New System.Windows.Forms.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.chkAddPassword = New System.Windows.Forms.CheckBox
        Me.chkAllowDegradedPrinting = New System.Windows.Forms.CheckBox
        Me.chkAllowAssembly = New System.Windows.Forms.CheckBox
        Me.chkAllowScreenReaders = New System.Windows.Forms.CheckBox
        Me.chkAllowFillIn = New System.Windows.Forms.CheckBox
        Me.chkAllowModifyAnnotations = New System.Windows.Forms.CheckBox
        Me.chkAllowModifyContents = New System.Windows.Forms.CheckBox
        Me.chkAllowCopy = New System.Windows.Forms.CheckBox
        Me.chkAllowPrinting = New System.Windows.Forms.CheckBox
        Me.txtUserPassword = New System.Windows.Forms.TextBox
        Me.txtOwnerPassword = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.ForeColor = System.Drawing.Color.Red
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "提 示"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(270, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 12)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "輸入刪除頁數區間"
        Me.ToolTip1.SetToolTip(Me.Label10, "中間用減號「-」")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(270, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "輸入刪除頁數區間"
        Me.ToolTip1.SetToolTip(Me.Label2, "中間用減號「-」")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(270, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "輸入刪除頁數區間"
        Me.ToolTip1.SetToolTip(Me.Label1, "多頁用「,」分開")
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(219, 310)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "取消"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(94, 310)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 7
        Me.btnOk.Text = "確定"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(7, 13)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(445, 291)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(437, 266)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "設 定"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkOpen)
        Me.GroupBox2.Controls.Add(Me.txtFileName)
        Me.GroupBox2.Controls.Add(Me.chkFileName)
        Me.GroupBox2.Controls.Add(Me.rdoSaveOld)
        Me.GroupBox2.Controls.Add(Me.btnBrowseOut)
        Me.GroupBox2.Controls.Add(Me.rdoSaveNew)
        Me.GroupBox2.Controls.Add(Me.txtOutPut)
        Me.GroupBox2.Location = New System.Drawing.Point(30, 119)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(381, 141)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "儲存設 定"
        '
        'chkOpen
        '
        Me.chkOpen.AutoSize = True
        Me.chkOpen.Location = New System.Drawing.Point(18, 115)
        Me.chkOpen.Name = "chkOpen"
        Me.chkOpen.Size = New System.Drawing.Size(156, 16)
        Me.chkOpen.TabIndex = 6
        Me.chkOpen.Text = "作業完成開啓作業資料夾"
        Me.chkOpen.UseVisualStyleBackColor = True
        '
        'txtFileName
        '
        Me.txtFileName.Enabled = False
        Me.txtFileName.Location = New System.Drawing.Point(114, 87)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(100, 21)
        Me.txtFileName.TabIndex = 5
        '
        'chkFileName
        '
        Me.chkFileName.AutoSize = True
        Me.chkFileName.Location = New System.Drawing.Point(18, 89)
        Me.chkFileName.Name = "chkFileName"
        Me.chkFileName.Size = New System.Drawing.Size(96, 16)
        Me.chkFileName.TabIndex = 4
        Me.chkFileName.Text = "輸出檔案更名"
        Me.chkFileName.UseVisualStyleBackColor = True
        '
        'rdoSaveOld
        '
        Me.rdoSaveOld.AutoSize = True
        Me.rdoSaveOld.Checked = True
        Me.rdoSaveOld.Location = New System.Drawing.Point(18, 18)
        Me.rdoSaveOld.Name = "rdoSaveOld"
        Me.rdoSaveOld.Size = New System.Drawing.Size(83, 16)
        Me.rdoSaveOld.TabIndex = 3
        Me.rdoSaveOld.TabStop = True
        Me.rdoSaveOld.Text = "存至原檔案"
        Me.rdoSaveOld.UseVisualStyleBackColor = True
        '
        'btnBrowseOut
        '
        Me.btnBrowseOut.Location = New System.Drawing.Point(289, 58)
        Me.btnBrowseOut.Name = "btnBrowseOut"
        Me.btnBrowseOut.Size = New System.Drawing.Size(44, 23)
        Me.btnBrowseOut.TabIndex = 2
        Me.btnBrowseOut.Text = "瀏覽"
        Me.btnBrowseOut.UseVisualStyleBackColor = True
        '
        'rdoSaveNew
        '
        Me.rdoSaveNew.AutoSize = True
        Me.rdoSaveNew.Location = New System.Drawing.Point(18, 39)
        Me.rdoSaveNew.Name = "rdoSaveNew"
        Me.rdoSaveNew.Size = New System.Drawing.Size(119, 16)
        Me.rdoSaveNew.TabIndex = 0
        Me.rdoSaveNew.Text = "存至新資料夾："
        Me.rdoSaveNew.UseVisualStyleBackColor = True
        '
        'txtOutPut
        '
        Me.txtOutPut.Location = New System.Drawing.Point(18, 60)
        Me.txtOutPut.Name = "txtOutPut"
        Me.txtOutPut.Size = New System.Drawing.Size(265, 21)
        Me.txtOutPut.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt22)
        Me.GroupBox1.Controls.Add(Me.txt3)
        Me.GroupBox1.Controls.Add(Me.txt21)
        Me.GroupBox1.Controls.Add(Me.txt1)
        Me.GroupBox1.Controls.Add(Me.rdo3)
        Me.GroupBox1.Controls.Add(Me.rdo2)
        Me.GroupBox1.Controls.Add(Me.rdo1)
        Me.GroupBox1.Location = New System.Drawing.Point(30, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(381, 102)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "¤ÀÀO p¼Æ"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(183, 51)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "～"
        '
        'txt22
        '
        Me.txt22.Location = New System.Drawing.Point(206, 46)
        Me.txt22.Name = "txt22"
        Me.txt22.Size = New System.Drawing.Size(55, 21)
        Me.txt22.TabIndex = 1
        Me.txt22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt3
        '
        Me.txt3.Location = New System.Drawing.Point(123, 73)
        Me.txt3.Name = "txt3"
        Me.txt3.Size = New System.Drawing.Size(138, 21)
        Me.txt3.TabIndex = 1
        Me.txt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt21
        '
        Me.txt21.Location = New System.Drawing.Point(123, 46)
        Me.txt21.Name = "txt21"
        Me.txt21.Size = New System.Drawing.Size(55, 21)
        Me.txt21.TabIndex = 1
        Me.txt21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1
        '
        Me.txt1.Location = New System.Drawing.Point(123, 19)
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(138, 21)
        Me.txt1.TabIndex = 1
        Me.txt1.Text = "0"
        Me.txt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rdo3
        '
        Me.rdo3.AutoSize = True
        Me.rdo3.Location = New System.Drawing.Point(15, 73)
        Me.rdo3.Name = "rdo3"
        Me.rdo3.Size = New System.Drawing.Size(107, 16)
        Me.rdo3.TabIndex = 0
        Me.rdo3.Text = "依使用者定義"
        Me.rdo3.UseVisualStyleBackColor = True
        '
        'rdo2
        '
        Me.rdo2.AutoSize = True
        Me.rdo2.Location = New System.Drawing.Point(15, 47)
        Me.rdo2.Name = "rdo2"
        Me.rdo2.Size = New System.Drawing.Size(95, 16)
        Me.rdo2.TabIndex = 0
        Me.rdo2.Text = "刪除頁数區間"
        Me.rdo2.UseVisualStyleBackColor = True
        '
        'rdo1
        '
        Me.rdo1.AutoSize = True
        Me.rdo1.Checked = True
        Me.rdo1.Location = New System.Drawing.Point(15, 20)
        Me.rdo1.Name = "rdo1"
        Me.rdo1.Size = New System.Drawing.Size(95, 16)
        Me.rdo1.TabIndex = 0
        Me.rdo1.TabStop = True
        Me.rdo1.Text = "依刪除頁数數"
        Me.rdo1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.chkAddPassword)
        Me.TabPage3.Controls.Add(Me.chkAllowDegradedPrinting)
        Me.TabPage3.Controls.Add(Me.chkAllowAssembly)
        Me.TabPage3.Controls.Add(Me.chkAllowScreenReaders)
        Me.TabPage3.Controls.Add(Me.chkAllowFillIn)
        Me.TabPage3.Controls.Add(Me.chkAllowModifyAnnotations)
        Me.TabPage3.Controls.Add(Me.chkAllowModifyContents)
        Me.TabPage3.Controls.Add(Me.chkAllowCopy)
        Me.TabPage3.Controls.Add(Me.chkAllowPrinting)
        Me.TabPage3.Controls.Add(Me.txtUserPassword)
        Me.TabPage3.Controls.Add(Me.txtOwnerPassword)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(437, 266)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "權限設定"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'chkAddPassword
        '
        Me.chkAddPassword.AutoSize = True
        Me.chkAddPassword.Location = New System.Drawing.Point(56, 34)
        Me.chkAddPassword.Name = "chkAddPassword"
        Me.chkAddPassword.Size = New System.Drawing.Size(72, 16)
        Me.chkAddPassword.TabIndex = 3
        Me.chkAddPassword.Text = "加密檔案"
        Me.chkAddPassword.UseVisualStyleBackColor = True
        '
        'chkAllowDegradedPrinting
        '
        Me.chkAllowDegradedPrinting.AutoSize = True
        Me.chkAllowDegradedPrinting.Location = New System.Drawing.Point(275, 206)
        Me.chkAllowDegradedPrinting.Name = "chkAllowDegradedPrinting"
        Me.chkAllowDegradedPrinting.Size = New System.Drawing.Size(120, 16)
        Me.chkAllowDegradedPrinting.TabIndex = 2
        Me.chkAllowDegradedPrinting.Text = "Allow DegradedPrinting"
        Me.chkAllowDegradedPrinting.UseVisualStyleBackColor = True
        '
        'chkAllowAssembly
        '
        Me.chkAllowAssembly.AutoSize = True
        Me.chkAllowAssembly.Location = New System.Drawing.Point(275, 184)
        Me.chkAllowAssembly.Name = "chkAllowAssembly"
        Me.chkAllowAssembly.Size = New System.Drawing.Size(96, 16)
        Me.chkAllowAssembly.TabIndex = 2
        Me.chkAllowAssembly.Text = "AllowAssembly"
        Me.chkAllowAssembly.UseVisualStyleBackColor = True
        '
        'chkAllowScreenReaders
        '
        Me.chkAllowScreenReaders.AutoSize = True
        Me.chkAllowScreenReaders.Location = New System.Drawing.Point(275, 162)
        Me.chkAllowScreenReaders.Name = "chkAllowScreenReaders"
        Me.chkAllowScreenReaders.Size = New System.Drawing.Size(96, 16)
        Me.chkAllowScreenReaders.TabIndex = 2
        Me.chkAllowScreenReaders.Text = "AllowScreen "
        Me.chkAllowScreenReaders.UseVisualStyleBackColor = True
        '
        'chkAllowFillIn
        '
        Me.chkAllowFillIn.AutoSize = True
        Me.chkAllowFillIn.Location = New System.Drawing.Point(275, 140)
        Me.chkAllowFillIn.Name = "chkAllowFillIn"
        Me.chkAllowFillIn.Size = New System.Drawing.Size(96, 16)
        Me.chkAllowFillIn.TabIndex = 2
        Me.chkAllowFillIn.Text = "AllowFillIn"
        Me.chkAllowFillIn.UseVisualStyleBackColor = True
        '
        'chkAllowModifyAnnotations
        '
        Me.chkAllowModifyAnnotations.AutoSize = True
        Me.chkAllowModifyAnnotations.Location = New System.Drawing.Point(275, 118)
        Me.chkAllowModifyAnnotations.Name = "chkAllowModifyAnnotations"
        Me.chkAllowModifyAnnotations.Size = New System.Drawing.Size(96, 16)
        Me.chkAllowModifyAnnotations.TabIndex = 2
        Me.chkAllowModifyAnnotations.Text = "AllowModify "
        Me.chkAllowModifyAnnotations.UseVisualStyleBackColor = True
        '
        'chkAllowModifyContents
        '
        Me.chkAllowModifyContents.AutoSize = True
        Me.chkAllowModifyContents.Location = New System.Drawing.Point(275, 96)
        Me.chkAllowModifyContents.Name = "chkAllowModifyContents"
        Me.chkAllowModifyContents.Size = New System.Drawing.Size(96, 16)
        Me.chkAllowModifyContents.TabIndex = 2
        Me.chkAllowModifyContents.Text = "AllowModify "
        Me.chkAllowModifyContents.UseVisualStyleBackColor = True
        '
        'chkAllowCopy
        '
        Me.chkAllowCopy.AutoSize = True
        Me.chkAllowCopy.Location = New System.Drawing.Point(275, 74)
        Me.chkAllowCopy.Name = "chkAllowCopy"
        Me.chkAllowCopy.Size = New System.Drawing.Size(72, 16)
        Me.chkAllowCopy.TabIndex = 2
        Me.chkAllowCopy.Text = "AllowCopy"
        Me.chkAllowCopy.UseVisualStyleBackColor = True
        '
        'chkAllowPrinting
        '
        Me.chkAllowPrinting.AutoSize = True
        Me.chkAllowPrinting.Location = New System.Drawing.Point(275, 52)
        Me.chkAllowPrinting.Name = "chkAllowPrinting"
        Me.chkAllowPrinting.Size = New System.Drawing.Size(72, 16)
        Me.chkAllowPrinting.TabIndex = 2
        Me.chkAllowPrinting.Text = "AllowPrinting"
        Me.chkAllowPrinting.UseVisualStyleBackColor = True
        '
        'txtUserPassword
        '
        Me.txtUserPassword.Location = New System.Drawing.Point(122, 136)
        Me.txtUserPassword.Name = "txtUserPassword"
        Me.txtUserPassword.Size = New System.Drawing.Size(100, 21)
        Me.txtUserPassword.TabIndex = 1
        '
        'txtOwnerPassword
        '
        Me.txtOwnerPassword.Location = New System.Drawing.Point(122, 113)
        Me.txtOwnerPassword.Name = "txtOwnerPassword"
        Me.txtOwnerPassword.Size = New System.Drawing.Size(100, 21)
        Me.txtOwnerPassword.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(41, 139)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "確定密碼"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(41, 116)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "權限管理密碼"
        '
        'Setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(458, 346)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Setting"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LanroRio Delete Page 設定"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents folderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkOpen As System.Windows.Forms.CheckBox
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents chkFileName As System.Windows.Forms.CheckBox
    Friend WithEvents rdoSaveOld As System.Windows.Forms.RadioButton
    Friend WithEvents btnBrowseOut As System.Windows.Forms.Button
    Friend WithEvents rdoSaveNew As System.Windows.Forms.RadioButton
    Friend WithEvents txtOutPut As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt22 As System.Windows.Forms.TextBox
    Friend WithEvents txt3 As System.Windows.Forms.TextBox
    Friend WithEvents txt21 As System.Windows.Forms.TextBox
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents rdo3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo1 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents chkAddPassword As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowDegradedPrinting As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowAssembly As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowScreenReaders As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowFillIn As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowModifyAnnotations As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowModifyContents As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowCopy As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowPrinting As System.Windows.Forms.CheckBox
    Friend WithEvents txtUserPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtOwnerPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
End Namespace
