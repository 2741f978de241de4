<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColorGageTestWindow
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.ColorGageDataGridView = New System.Windows.Forms.DataGridView()
        CType(Me.ColorGageDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ColorGageDataGridView
        '
        Me.ColorGageDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ColorGageDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.ColorGageDataGridView.Name = "ColorGageDataGridView"
        Me.ColorGageDataGridView.RowTemplate.Height = 21
        Me.ColorGageDataGridView.Size = New System.Drawing.Size(448, 256)
        Me.ColorGageDataGridView.TabIndex = 3
        '
        'ColorGageTestWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 260)
        Me.Controls.Add(Me.ColorGageDataGridView)
        Me.Name = "ColorGageTestWindow"
        Me.Text = "Color Gage"
        CType(Me.ColorGageDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ColorGageDataGridView As DataGridView
End Class
