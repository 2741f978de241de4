<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RHOMAModelKrygowskiParameterTable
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RHOMAModelKrygowskiDataGridView = New System.Windows.Forms.DataGridView()
        CType(Me.RHOMAModelKrygowskiDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RHOMAModelKrygowskiDataGridView
        '
        Me.RHOMAModelKrygowskiDataGridView.AllowUserToAddRows = False
        Me.RHOMAModelKrygowskiDataGridView.AllowUserToDeleteRows = False
        Me.RHOMAModelKrygowskiDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RHOMAModelKrygowskiDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.RHOMAModelKrygowskiDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.RHOMAModelKrygowskiDataGridView.Name = "RHOMAModelKrygowskiDataGridView"
        Me.RHOMAModelKrygowskiDataGridView.ReadOnly = True
        Me.RHOMAModelKrygowskiDataGridView.RowTemplate.Height = 21
        Me.RHOMAModelKrygowskiDataGridView.Size = New System.Drawing.Size(744, 192)
        Me.RHOMAModelKrygowskiDataGridView.TabIndex = 0
        '
        'RHOMAModelKrygowskiParameterTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(743, 192)
        Me.Controls.Add(Me.RHOMAModelKrygowskiDataGridView)
        Me.Name = "RHOMAModelKrygowskiParameterTable"
        Me.Text = "rHOMA Model, Krygowski (1993)"
        CType(Me.RHOMAModelKrygowskiDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RHOMAModelKrygowskiDataGridView As DataGridView
End Class
