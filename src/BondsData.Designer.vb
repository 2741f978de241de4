<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BondsData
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
        Me.BondsDataGridView = New System.Windows.Forms.DataGridView()
        CType(Me.BondsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BondsDataGridView
        '
        Me.BondsDataGridView.AllowUserToAddRows = False
        Me.BondsDataGridView.AllowUserToDeleteRows = False
        Me.BondsDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BondsDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.BondsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.BondsDataGridView.Location = New System.Drawing.Point(1, 0)
        Me.BondsDataGridView.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BondsDataGridView.Name = "BondsDataGridView"
        Me.BondsDataGridView.ReadOnly = True
        Me.BondsDataGridView.RowHeadersWidth = 51
        Me.BondsDataGridView.RowTemplate.Height = 21
        Me.BondsDataGridView.Size = New System.Drawing.Size(806, 458)
        Me.BondsDataGridView.TabIndex = 0
        '
        'BondsData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(807, 458)
        Me.Controls.Add(Me.BondsDataGridView)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "BondsData"
        Me.Text = "Bonds"
        CType(Me.BondsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BondsDataGridView As DataGridView
End Class
