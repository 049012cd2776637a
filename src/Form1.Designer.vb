<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CaptionTextBox = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.FontButton = New System.Windows.Forms.Button()
        Me.BaseColorButton = New System.Windows.Forms.Button()
        Me.BorderColorButton = New System.Windows.Forms.Button()
        Me.ShadeColorButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BorderWidthUpDown = New System.Windows.Forms.NumericUpDown()
        Me.ShadeCheckBox = New System.Windows.Forms.CheckBox()
        Me.AutoSaveCheckBox = New System.Windows.Forms.CheckBox()
        Me.SoundCheckBox = New System.Windows.Forms.CheckBox()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.MessageButton = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.BorderWidthUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CaptionTextBox
        '
        Me.CaptionTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.CaptionTextBox.Name = "CaptionTextBox"
        Me.CaptionTextBox.TabIndex = 0
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.FontButton, Me.BaseColorButton, Me.BorderColorButton, Me.ShadeColorButton, Me.Label1, Me.BorderWidthUpDown, Me.ShadeCheckBox, Me.AutoSaveCheckBox, Me.SoundCheckBox, Me.SaveButton, Me.MessageButton})
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'FontButton
        '
        Me.FontButton.Name = "FontButton"
        Me.FontButton.Text = "フォント"
        '
        'BaseColorButton
        '
        Me.BaseColorButton.BackColor = System.Drawing.Color.Yellow
        Me.BaseColorButton.Name = "BaseColorButton"
        Me.BaseColorButton.Text = "文字色"
        '
        'BorderColorButton
        '
        Me.BorderColorButton.BackColor = System.Drawing.Color.Black
        Me.BorderColorButton.ForeColor = System.Drawing.Color.White
        Me.BorderColorButton.Name = "BorderColorButton"
        Me.BorderColorButton.Text = "縁取り色"
        '
        'ShadeColorButton
        '
        Me.ShadeColorButton.BackColor = System.Drawing.Color.Gray
        Me.ShadeColorButton.Name = "ShadeColorButton"
        Me.ShadeColorButton.Text = "影の色"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "縁取り幅"
        '
        'BorderWidthUpDown
        '
        Me.BorderWidthUpDown.Name = "BorderWidthUpDown"
        Me.BorderWidthUpDown.Size = New System.Drawing.Size(50, 19)
        Me.BorderWidthUpDown.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'ShadeCheckBox
        '
        Me.ShadeCheckBox.AutoSize = True
        Me.ShadeCheckBox.Name = "ShadeCheckBox"
        Me.ShadeCheckBox.Text = "影"
        '
        'AutoSaveCheckBox
        '
        Me.AutoSaveCheckBox.AutoSize = True
        Me.AutoSaveCheckBox.Name = "AutoSaveCheckBox"
        Me.AutoSaveCheckBox.Text = "自動保存"
        '
        'SoundCheckBox
        '
        Me.SoundCheckBox.AutoSize = True
        Me.SoundCheckBox.Name = "SoundCheckBox"
        Me.SoundCheckBox.Text = "音"
        '
        'SaveButton
        '
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Text = "保存"
        '
        'MessageButton
        '
        Me.MessageButton.AutoSize = True
        Me.MessageButton.Name = "MessageButton"
        Me.MessageButton.Text = "メッセージ編集"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'FontDialog1
        '
        Me.FontDialog1.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 110)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.CaptionTextBox)
        Me.Name = "Form1"
        Me.Text = "じまく"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        CType(Me.BorderWidthUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CaptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FontButton As System.Windows.Forms.Button
    Friend WithEvents BaseColorButton As System.Windows.Forms.Button
    Friend WithEvents BorderColorButton As System.Windows.Forms.Button
    Friend WithEvents ShadeColorButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BorderWidthUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents ShadeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AutoSaveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SoundCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents MessageButton As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog

End Class
