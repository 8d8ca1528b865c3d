Imports ZedGraph

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormDiagrammaCarta
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.zg1 = New ZedGraph.ZedGraphControl()
        Me.SuspendLayout()
        '
        'zg1
        '
        Me.zg1.AutoScroll = True
        Me.zg1.BackColor = System.Drawing.Color.Transparent
        Me.zg1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.zg1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zg1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.zg1.IsAutoScrollRange = True
        Me.zg1.IsEnableHEdit = True
        Me.zg1.IsEnableVEdit = True
        Me.zg1.IsShowPointValues = True
        Me.zg1.IsSynchronizeXAxes = True
        Me.zg1.IsSynchronizeYAxes = True
        Me.zg1.Location = New System.Drawing.Point(0, 0)
        Me.zg1.Name = "zg1"
        Me.zg1.PointValueFormat = "g"
        Me.zg1.ScrollGrace = 0R
        Me.zg1.ScrollMaxX = 0R
        Me.zg1.ScrollMaxY = 0R
        Me.zg1.ScrollMaxY2 = 0R
        Me.zg1.ScrollMinX = 0R
        Me.zg1.ScrollMinY = 0R
        Me.zg1.ScrollMinY2 = 0R
        Me.zg1.Size = New System.Drawing.Size(1343, 663)
        Me.zg1.TabIndex = 30
        '
        'FormDiagrammaCarta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1343, 663)
        Me.Controls.Add(Me.zg1)
        Me.Name = "FormDiagrammaCarta"
        Me.Text = "FormDiagrammaCarta"
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents zg1 As ZedGraphControl
End Class
