<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_geometria_2
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DataGridview_layout = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.DataGridview_layout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridview_layout
        '
        Me.DataGridview_layout.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridview_layout.Location = New System.Drawing.Point(12, 12)
        Me.DataGridview_layout.Name = "DataGridview_layout"
        Me.DataGridview_layout.Size = New System.Drawing.Size(337, 426)
        Me.DataGridview_layout.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(355, 384)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(79, 54)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'form_geometria_2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 450)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGridview_layout)
        Me.Name = "form_geometria_2"
        Me.Text = " "
        CType(Me.DataGridview_layout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridview_layout As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
