<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AtomsData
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
        Me.AtomsDataGridView = New System.Windows.Forms.DataGridView()
        CType(Me.AtomsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AtomsDataGridView
        '
        Me.AtomsDataGridView.AllowUserToAddRows = False
        Me.AtomsDataGridView.AllowUserToDeleteRows = False
        Me.AtomsDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AtomsDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.AtomsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AtomsDataGridView.Location = New System.Drawing.Point(3, 2)
        Me.AtomsDataGridView.Margin = New System.Windows.Forms.Padding(4)
        Me.AtomsDataGridView.Name = "AtomsDataGridView"
        Me.AtomsDataGridView.ReadOnly = True
        Me.AtomsDataGridView.RowHeadersWidth = 51
        Me.AtomsDataGridView.RowTemplate.Height = 21
        Me.AtomsDataGridView.Size = New System.Drawing.Size(473, 554)
        Me.AtomsDataGridView.TabIndex = 0
        '
        'AtomsData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(476, 556)
        Me.Controls.Add(Me.AtomsDataGridView)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "AtomsData"
        Me.Text = "Atoms"
        CType(Me.AtomsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents AtomsDataGridView As DataGridView
End Class
