<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AromaticityIndexBirdParameterTable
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
        Me.AromaticityIndexBirdDataGridView = New System.Windows.Forms.DataGridView()
        CType(Me.AromaticityIndexBirdDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AromaticityIndexBirdDataGridView
        '
        Me.AromaticityIndexBirdDataGridView.AllowUserToAddRows = False
        Me.AromaticityIndexBirdDataGridView.AllowUserToDeleteRows = False
        Me.AromaticityIndexBirdDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AromaticityIndexBirdDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AromaticityIndexBirdDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.AromaticityIndexBirdDataGridView.Name = "AromaticityIndexBirdDataGridView"
        Me.AromaticityIndexBirdDataGridView.ReadOnly = True
        Me.AromaticityIndexBirdDataGridView.RowTemplate.Height = 21
        Me.AromaticityIndexBirdDataGridView.Size = New System.Drawing.Size(344, 309)
        Me.AromaticityIndexBirdDataGridView.TabIndex = 0
        '
        'AromaticityIndexBirdParameterTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 308)
        Me.Controls.Add(Me.AromaticityIndexBirdDataGridView)
        Me.Name = "AromaticityIndexBirdParameterTable"
        Me.Text = "Aromaticity Index, Bird (1985)"
        CType(Me.AromaticityIndexBirdDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents AromaticityIndexBirdDataGridView As DataGridView
End Class
