<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SaveImageSize
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SaveSizeLabel = New System.Windows.Forms.Label()
        Me.SaveSizeTextBox = New System.Windows.Forms.TextBox()
        Me.SaveZoomTextBox = New System.Windows.Forms.TextBox()
        Me.SaveZoomLabel = New System.Windows.Forms.Label()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'SaveSizeLabel
        '
        Me.SaveSizeLabel.AutoSize = True
        Me.SaveSizeLabel.Location = New System.Drawing.Point(50, 44)
        Me.SaveSizeLabel.Name = "SaveSizeLabel"
        Me.SaveSizeLabel.Size = New System.Drawing.Size(34, 15)
        Me.SaveSizeLabel.TabIndex = 0
        Me.SaveSizeLabel.Text = "Size"
        '
        'SaveSizeTextBox
        '
        Me.SaveSizeTextBox.Location = New System.Drawing.Point(107, 44)
        Me.SaveSizeTextBox.Name = "SaveSizeTextBox"
        Me.SaveSizeTextBox.ReadOnly = True
        Me.SaveSizeTextBox.Size = New System.Drawing.Size(100, 22)
        Me.SaveSizeTextBox.TabIndex = 1
        '
        'SaveZoomTextBox
        '
        Me.SaveZoomTextBox.Location = New System.Drawing.Point(107, 16)
        Me.SaveZoomTextBox.Name = "SaveZoomTextBox"
        Me.SaveZoomTextBox.Size = New System.Drawing.Size(100, 22)
        Me.SaveZoomTextBox.TabIndex = 2
        Me.SaveZoomTextBox.Text = "100"
        '
        'SaveZoomLabel
        '
        Me.SaveZoomLabel.AutoSize = True
        Me.SaveZoomLabel.Location = New System.Drawing.Point(50, 19)
        Me.SaveZoomLabel.Name = "SaveZoomLabel"
        Me.SaveZoomLabel.Size = New System.Drawing.Size(55, 15)
        Me.SaveZoomLabel.TabIndex = 3
        Me.SaveZoomLabel.Text = "Zoom %"
        '
        'OKButton
        '
        Me.OKButton.Location = New System.Drawing.Point(23, 80)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(75, 27)
        Me.OKButton.TabIndex = 4
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(153, 80)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(75, 27)
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'SaveImageSize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(251, 119)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.SaveZoomLabel)
        Me.Controls.Add(Me.SaveZoomTextBox)
        Me.Controls.Add(Me.SaveSizeTextBox)
        Me.Controls.Add(Me.SaveSizeLabel)
        Me.Name = "SaveImageSize"
        Me.Text = "Save Picture"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SaveSizeLabel As Label
    Friend WithEvents SaveSizeTextBox As TextBox
    Friend WithEvents SaveZoomTextBox As TextBox
    Friend WithEvents SaveZoomLabel As Label
    Friend WithEvents OKButton As Button
    Friend WithEvents CancelButton As Button
End Class
