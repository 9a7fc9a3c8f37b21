<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Eto
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Eto))
        Me.txtResultEto = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.numYear = New System.Windows.Forms.NumericUpDown
        Me.txtResultYear = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.numCentury = New System.Windows.Forms.NumericUpDown
        Me.cboShi = New System.Windows.Forms.ComboBox
        Me.cboKan = New System.Windows.Forms.ComboBox
        Me.cmdCalculate = New System.Windows.Forms.Button
        Me.grpY2E = New System.Windows.Forms.GroupBox
        Me.grpE2Y = New System.Windows.Forms.GroupBox
        Me.optY2E = New System.Windows.Forms.RadioButton
        Me.optE2Y = New System.Windows.Forms.RadioButton
        CType(Me.numYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCentury, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpY2E.SuspendLayout()
        Me.grpE2Y.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtResultEto
        '
        Me.txtResultEto.Location = New System.Drawing.Point(8, 43)
        Me.txtResultEto.Name = "txtResultEto"
        Me.txtResultEto.ReadOnly = True
        Me.txtResultEto.Size = New System.Drawing.Size(120, 19)
        Me.txtResultEto.TabIndex = 3
        Me.txtResultEto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "西暦"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(134, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "年"
        '
        'numYear
        '
        Me.numYear.Location = New System.Drawing.Point(41, 18)
        Me.numYear.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.numYear.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.numYear.Name = "numYear"
        Me.numYear.Size = New System.Drawing.Size(87, 19)
        Me.numYear.TabIndex = 0
        Me.numYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtResultYear
        '
        Me.txtResultYear.Location = New System.Drawing.Point(6, 95)
        Me.txtResultYear.Name = "txtResultYear"
        Me.txtResultYear.ReadOnly = True
        Me.txtResultYear.Size = New System.Drawing.Size(145, 19)
        Me.txtResultYear.TabIndex = 4
        Me.txtResultYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(108, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "世紀"
        '
        'numCentury
        '
        Me.numCentury.Location = New System.Drawing.Point(6, 70)
        Me.numCentury.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.numCentury.Name = "numCentury"
        Me.numCentury.Size = New System.Drawing.Size(96, 19)
        Me.numCentury.TabIndex = 2
        Me.numCentury.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboShi
        '
        Me.cboShi.DropDownHeight = 146
        Me.cboShi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShi.FormattingEnabled = True
        Me.cboShi.IntegralHeight = False
        Me.cboShi.Items.AddRange(New Object() {"子（ね）", "丑（うし）", "寅（とら）", "卯（う）", "辰（たつ）", "巳（み）", "午（うま）", "未（ひつじ）", "申（さる）", "酉（とり）", "戌（いぬ）", "亥（い）"})
        Me.cboShi.Location = New System.Drawing.Point(6, 44)
        Me.cboShi.Name = "cboShi"
        Me.cboShi.Size = New System.Drawing.Size(96, 20)
        Me.cboShi.TabIndex = 1
        '
        'cboKan
        '
        Me.cboKan.DropDownHeight = 122
        Me.cboKan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKan.FormattingEnabled = True
        Me.cboKan.IntegralHeight = False
        Me.cboKan.Items.AddRange(New Object() {"甲（きのえ）", "乙（きのと）", "丙（ひのえ）", "丁（ひのと）", "戊（つちのえ）", "己（つちのと）", "庚（かのえ）", "辛（かのと）", "壬（みずのえ）", "癸（みずのと）"})
        Me.cboKan.Location = New System.Drawing.Point(6, 18)
        Me.cboKan.Name = "cboKan"
        Me.cboKan.Size = New System.Drawing.Size(96, 20)
        Me.cboKan.TabIndex = 0
        '
        'cmdCalculate
        '
        Me.cmdCalculate.Location = New System.Drawing.Point(176, 195)
        Me.cmdCalculate.Name = "cmdCalculate"
        Me.cmdCalculate.Size = New System.Drawing.Size(89, 23)
        Me.cmdCalculate.TabIndex = 2
        Me.cmdCalculate.Text = "計算(&C)"
        Me.cmdCalculate.UseVisualStyleBackColor = True
        '
        'grpY2E
        '
        Me.grpY2E.Controls.Add(Me.Label2)
        Me.grpY2E.Controls.Add(Me.txtResultEto)
        Me.grpY2E.Controls.Add(Me.Label1)
        Me.grpY2E.Controls.Add(Me.numYear)
        Me.grpY2E.Location = New System.Drawing.Point(12, 12)
        Me.grpY2E.Name = "grpY2E"
        Me.grpY2E.Size = New System.Drawing.Size(158, 73)
        Me.grpY2E.TabIndex = 5
        Me.grpY2E.TabStop = False
        Me.grpY2E.Text = "西暦から干支"
        '
        'grpE2Y
        '
        Me.grpE2Y.Controls.Add(Me.cboKan)
        Me.grpE2Y.Controls.Add(Me.numCentury)
        Me.grpE2Y.Controls.Add(Me.txtResultYear)
        Me.grpE2Y.Controls.Add(Me.cboShi)
        Me.grpE2Y.Controls.Add(Me.Label3)
        Me.grpE2Y.Enabled = False
        Me.grpE2Y.Location = New System.Drawing.Point(12, 91)
        Me.grpE2Y.Name = "grpE2Y"
        Me.grpE2Y.Size = New System.Drawing.Size(158, 127)
        Me.grpE2Y.TabIndex = 6
        Me.grpE2Y.TabStop = False
        Me.grpE2Y.Text = "干支から西暦"
        '
        'optY2E
        '
        Me.optY2E.AutoSize = True
        Me.optY2E.Checked = True
        Me.optY2E.Location = New System.Drawing.Point(176, 151)
        Me.optY2E.Name = "optY2E"
        Me.optY2E.Size = New System.Drawing.Size(89, 16)
        Me.optY2E.TabIndex = 7
        Me.optY2E.TabStop = True
        Me.optY2E.Text = "西暦から干支"
        Me.optY2E.UseVisualStyleBackColor = True
        '
        'optE2Y
        '
        Me.optE2Y.AutoSize = True
        Me.optE2Y.Location = New System.Drawing.Point(176, 173)
        Me.optE2Y.Name = "optE2Y"
        Me.optE2Y.Size = New System.Drawing.Size(89, 16)
        Me.optE2Y.TabIndex = 8
        Me.optE2Y.Text = "干支から西暦"
        Me.optE2Y.UseVisualStyleBackColor = True
        '
        'Eto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(277, 230)
        Me.Controls.Add(Me.optE2Y)
        Me.Controls.Add(Me.optY2E)
        Me.Controls.Add(Me.grpE2Y)
        Me.Controls.Add(Me.grpY2E)
        Me.Controls.Add(Me.cmdCalculate)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Eto"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Eto"
        CType(Me.numYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCentury, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpY2E.ResumeLayout(False)
        Me.grpY2E.PerformLayout()
        Me.grpE2Y.ResumeLayout(False)
        Me.grpE2Y.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdCalculate As System.Windows.Forms.Button
    Friend WithEvents txtResultEto As System.Windows.Forms.TextBox
    Friend WithEvents cboShi As System.Windows.Forms.ComboBox
    Friend WithEvents cboKan As System.Windows.Forms.ComboBox
    Friend WithEvents numCentury As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtResultYear As System.Windows.Forms.TextBox
    Friend WithEvents grpY2E As System.Windows.Forms.GroupBox
    Friend WithEvents grpE2Y As System.Windows.Forms.GroupBox
    Friend WithEvents optY2E As System.Windows.Forms.RadioButton
    Friend WithEvents optE2Y As System.Windows.Forms.RadioButton

End Class
