<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TranslatedCoordinates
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
        Me.TranslatedCoordinatesDataGridView = New System.Windows.Forms.DataGridView()
        CType(Me.TranslatedCoordinatesDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TranslatedCoordinatesDataGridView
        '
        Me.TranslatedCoordinatesDataGridView.AllowUserToAddRows = False
        Me.TranslatedCoordinatesDataGridView.AllowUserToDeleteRows = False
        Me.TranslatedCoordinatesDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TranslatedCoordinatesDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.TranslatedCoordinatesDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TranslatedCoordinatesDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.TranslatedCoordinatesDataGridView.Margin = New System.Windows.Forms.Padding(4)
        Me.TranslatedCoordinatesDataGridView.Name = "TranslatedCoordinatesDataGridView"
        Me.TranslatedCoordinatesDataGridView.RowHeadersWidth = 51
        Me.TranslatedCoordinatesDataGridView.RowTemplate.Height = 21
        Me.TranslatedCoordinatesDataGridView.Size = New System.Drawing.Size(744, 570)
        Me.TranslatedCoordinatesDataGridView.TabIndex = 0
        '
        'TranslatedCoordinates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 562)
        Me.Controls.Add(Me.TranslatedCoordinatesDataGridView)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "TranslatedCoordinates"
        Me.Text = "Translated Coordinates"
        CType(Me.TranslatedCoordinatesDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TranslatedCoordinatesDataGridView As DataGridView
End Class
