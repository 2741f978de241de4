<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mol2FileData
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
        Me.Mol2FileDataGridView = New System.Windows.Forms.DataGridView()
        CType(Me.Mol2FileDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Mol2FileDataGridView
        '
        Me.Mol2FileDataGridView.AllowUserToAddRows = False
        Me.Mol2FileDataGridView.AllowUserToDeleteRows = False
        Me.Mol2FileDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Mol2FileDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.Mol2FileDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Mol2FileDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.Mol2FileDataGridView.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Mol2FileDataGridView.Name = "Mol2FileDataGridView"
        Me.Mol2FileDataGridView.ReadOnly = True
        Me.Mol2FileDataGridView.RowHeadersWidth = 51
        Me.Mol2FileDataGridView.RowTemplate.Height = 21
        Me.Mol2FileDataGridView.Size = New System.Drawing.Size(632, 568)
        Me.Mol2FileDataGridView.TabIndex = 0
        '
        'Mol2FileData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(631, 568)
        Me.Controls.Add(Me.Mol2FileDataGridView)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Mol2FileData"
        Me.Text = "Mol2 File Data Table"
        CType(Me.Mol2FileDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Mol2FileDataGridView As DataGridView
End Class
