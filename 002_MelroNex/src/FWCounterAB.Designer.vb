<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWCounterAB
    Inherits MelroNex.FWizardBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.frmElettricScale = New System.Windows.Forms.GroupBox
        Me.m_MaxElectricScale = New MelroNex.FensaVik4or6DigitBox
        Me.m_MinElectricScale = New MelroNex.FensaVik4or6DigitBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.frmCounterAPulseWeight = New System.Windows.Forms.GroupBox
        Me.cmbMeasureDigitalPointCounterA = New System.Windows.Forms.ComboBox
        Me.m_CounterAPulseWeight = New MelroNex.FensaVik4or6DigitBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.frmCounterBPulseWeight = New System.Windows.Forms.GroupBox
        Me.cmbMeasureDigitalPointCounterB = New System.Windows.Forms.ComboBox
        Me.m_CounterBPulseWeight = New MelroNex.FensaVik4or6DigitBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.pnlMeasureScale = New System.Windows.Forms.Panel
        Me.frmElettricScale.SuspendLayout()
        Me.frmCounterAPulseWeight.SuspendLayout()
        Me.frmCounterBPulseWeight.SuspendLayout()
        Me.pnlMeasureScale.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.TabIndex = 0
        '
        'cmdDialogOK
        '
        Me.cmdDialogOK.Text = ""
        '
        'cmdDialogCancel
        '
        Me.cmdDialogCancel.Text = ""
        '
        'frmElettricScale
        '
        Me.frmElettricScale.Controls.Add(Me.m_MaxElectricScale)
        Me.frmElettricScale.Controls.Add(Me.m_MinElectricScale)
        Me.frmElettricScale.Controls.Add(Me.Label5)
        Me.frmElettricScale.Controls.Add(Me.Label4)
        Me.frmElettricScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmElettricScale.Location = New System.Drawing.Point(140, 80)
        Me.frmElettricScale.Margin = New System.Windows.Forms.Padding(4)
        Me.frmElettricScale.Name = "frmElettricScale"
        Me.frmElettricScale.Padding = New System.Windows.Forms.Padding(4)
        Me.frmElettricScale.Size = New System.Drawing.Size(532, 95)
        Me.frmElettricScale.TabIndex = 1
        Me.frmElettricScale.TabStop = False
        Me.frmElettricScale.Text = "GroupBox1"
        '
        'm_MaxElectricScale
        '
        Me.m_MaxElectricScale.Digit4or6 = 6
        Me.m_MaxElectricScale.DPScale = 5
        Me.m_MaxElectricScale.DPScaleMax = 5
        Me.m_MaxElectricScale.DPScaleMin = 5
        Me.m_MaxElectricScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_MaxElectricScale.Location = New System.Drawing.Point(371, 53)
        Me.m_MaxElectricScale.Margin = New System.Windows.Forms.Padding(4)
        Me.m_MaxElectricScale.Max = 1500
        Me.m_MaxElectricScale.Min = -1000
        Me.m_MaxElectricScale.Name = "m_MaxElectricScale"
        Me.m_MaxElectricScale.Size = New System.Drawing.Size(119, 23)
        Me.m_MaxElectricScale.StopRaiseEvent = False
        Me.m_MaxElectricScale.TabIndex = 3
        Me.m_MaxElectricScale.Text = "0 "
        Me.m_MaxElectricScale.UnitaIngegneristica = ""
        Me.m_MaxElectricScale.Value = 0
        Me.m_MaxElectricScale.ValueSingle = 0.0!
        '
        'm_MinElectricScale
        '
        Me.m_MinElectricScale.Digit4or6 = 6
        Me.m_MinElectricScale.DPScale = 5
        Me.m_MinElectricScale.DPScaleMax = 5
        Me.m_MinElectricScale.DPScaleMin = 5
        Me.m_MinElectricScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_MinElectricScale.Location = New System.Drawing.Point(371, 25)
        Me.m_MinElectricScale.Margin = New System.Windows.Forms.Padding(4)
        Me.m_MinElectricScale.Max = 1500
        Me.m_MinElectricScale.Min = -1000
        Me.m_MinElectricScale.Name = "m_MinElectricScale"
        Me.m_MinElectricScale.Size = New System.Drawing.Size(119, 23)
        Me.m_MinElectricScale.StopRaiseEvent = False
        Me.m_MinElectricScale.TabIndex = 1
        Me.m_MinElectricScale.Text = "0 "
        Me.m_MinElectricScale.UnitaIngegneristica = ""
        Me.m_MinElectricScale.Value = 0
        Me.m_MinElectricScale.ValueSingle = 0.0!
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 33)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 17)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Label5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 62)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Label4"
        '
        'frmCounterAPulseWeight
        '
        Me.frmCounterAPulseWeight.Controls.Add(Me.cmbMeasureDigitalPointCounterA)
        Me.frmCounterAPulseWeight.Controls.Add(Me.m_CounterAPulseWeight)
        Me.frmCounterAPulseWeight.Controls.Add(Me.Label1)
        Me.frmCounterAPulseWeight.Controls.Add(Me.Label2)
        Me.frmCounterAPulseWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmCounterAPulseWeight.Location = New System.Drawing.Point(0, 2)
        Me.frmCounterAPulseWeight.Margin = New System.Windows.Forms.Padding(4)
        Me.frmCounterAPulseWeight.Name = "frmCounterAPulseWeight"
        Me.frmCounterAPulseWeight.Padding = New System.Windows.Forms.Padding(4)
        Me.frmCounterAPulseWeight.Size = New System.Drawing.Size(532, 95)
        Me.frmCounterAPulseWeight.TabIndex = 0
        Me.frmCounterAPulseWeight.TabStop = False
        Me.frmCounterAPulseWeight.Text = "GroupBox1"
        '
        'cmbMeasureDigitalPointCounterA
        '
        Me.cmbMeasureDigitalPointCounterA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMeasureDigitalPointCounterA.FormattingEnabled = True
        Me.cmbMeasureDigitalPointCounterA.Location = New System.Drawing.Point(371, 23)
        Me.cmbMeasureDigitalPointCounterA.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbMeasureDigitalPointCounterA.Name = "cmbMeasureDigitalPointCounterA"
        Me.cmbMeasureDigitalPointCounterA.Size = New System.Drawing.Size(143, 25)
        Me.cmbMeasureDigitalPointCounterA.TabIndex = 1
        '
        'm_CounterAPulseWeight
        '
        Me.m_CounterAPulseWeight.Digit4or6 = 6
        Me.m_CounterAPulseWeight.DPScale = 5
        Me.m_CounterAPulseWeight.DPScaleMax = 5
        Me.m_CounterAPulseWeight.DPScaleMin = 5
        Me.m_CounterAPulseWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_CounterAPulseWeight.Location = New System.Drawing.Point(371, 53)
        Me.m_CounterAPulseWeight.Margin = New System.Windows.Forms.Padding(4)
        Me.m_CounterAPulseWeight.Max = 1500
        Me.m_CounterAPulseWeight.Min = -1000
        Me.m_CounterAPulseWeight.Name = "m_CounterAPulseWeight"
        Me.m_CounterAPulseWeight.Size = New System.Drawing.Size(119, 23)
        Me.m_CounterAPulseWeight.StopRaiseEvent = False
        Me.m_CounterAPulseWeight.TabIndex = 3
        Me.m_CounterAPulseWeight.Text = "0 "
        Me.m_CounterAPulseWeight.UnitaIngegneristica = ""
        Me.m_CounterAPulseWeight.Value = 0
        Me.m_CounterAPulseWeight.ValueSingle = 0.0!
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 62)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 33)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(304, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Valeur maximum de la gamme visualisée:"
        '
        'frmCounterBPulseWeight
        '
        Me.frmCounterBPulseWeight.Controls.Add(Me.cmbMeasureDigitalPointCounterB)
        Me.frmCounterBPulseWeight.Controls.Add(Me.m_CounterBPulseWeight)
        Me.frmCounterBPulseWeight.Controls.Add(Me.Label3)
        Me.frmCounterBPulseWeight.Controls.Add(Me.Label6)
        Me.frmCounterBPulseWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmCounterBPulseWeight.Location = New System.Drawing.Point(0, 108)
        Me.frmCounterBPulseWeight.Margin = New System.Windows.Forms.Padding(4)
        Me.frmCounterBPulseWeight.Name = "frmCounterBPulseWeight"
        Me.frmCounterBPulseWeight.Padding = New System.Windows.Forms.Padding(4)
        Me.frmCounterBPulseWeight.Size = New System.Drawing.Size(532, 95)
        Me.frmCounterBPulseWeight.TabIndex = 1
        Me.frmCounterBPulseWeight.TabStop = False
        Me.frmCounterBPulseWeight.Text = "GroupBox1"
        '
        'cmbMeasureDigitalPointCounterB
        '
        Me.cmbMeasureDigitalPointCounterB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMeasureDigitalPointCounterB.FormattingEnabled = True
        Me.cmbMeasureDigitalPointCounterB.Location = New System.Drawing.Point(371, 23)
        Me.cmbMeasureDigitalPointCounterB.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbMeasureDigitalPointCounterB.Name = "cmbMeasureDigitalPointCounterB"
        Me.cmbMeasureDigitalPointCounterB.Size = New System.Drawing.Size(143, 25)
        Me.cmbMeasureDigitalPointCounterB.TabIndex = 1
        '
        'm_CounterBPulseWeight
        '
        Me.m_CounterBPulseWeight.Digit4or6 = 6
        Me.m_CounterBPulseWeight.DPScale = 5
        Me.m_CounterBPulseWeight.DPScaleMax = 5
        Me.m_CounterBPulseWeight.DPScaleMin = 5
        Me.m_CounterBPulseWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_CounterBPulseWeight.Location = New System.Drawing.Point(371, 53)
        Me.m_CounterBPulseWeight.Margin = New System.Windows.Forms.Padding(4)
        Me.m_CounterBPulseWeight.Max = 1500
        Me.m_CounterBPulseWeight.Min = -1000
        Me.m_CounterBPulseWeight.Name = "m_CounterBPulseWeight"
        Me.m_CounterBPulseWeight.Size = New System.Drawing.Size(119, 23)
        Me.m_CounterBPulseWeight.StopRaiseEvent = False
        Me.m_CounterBPulseWeight.TabIndex = 3
        Me.m_CounterBPulseWeight.Text = "0 "
        Me.m_CounterBPulseWeight.UnitaIngegneristica = ""
        Me.m_CounterBPulseWeight.Value = 0
        Me.m_CounterBPulseWeight.ValueSingle = 0.0!
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 62)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Label3"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 33)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(304, 17)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Valeur maximum de la gamme visualisée:"
        '
        'pnlMeasureScale
        '
        Me.pnlMeasureScale.Controls.Add(Me.frmCounterAPulseWeight)
        Me.pnlMeasureScale.Controls.Add(Me.frmCounterBPulseWeight)
        Me.pnlMeasureScale.Location = New System.Drawing.Point(140, 182)
        Me.pnlMeasureScale.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlMeasureScale.Name = "pnlMeasureScale"
        Me.pnlMeasureScale.Size = New System.Drawing.Size(532, 210)
        Me.pnlMeasureScale.TabIndex = 2
        '
        'FWCounterAB
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(811, 441)
        Me.Controls.Add(Me.pnlMeasureScale)
        Me.Controls.Add(Me.frmElettricScale)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FWCounterAB"
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.frmElettricScale, 0)
        Me.Controls.SetChildIndex(Me.pnlMeasureScale, 0)
        Me.frmElettricScale.ResumeLayout(False)
        Me.frmElettricScale.PerformLayout()
        Me.frmCounterAPulseWeight.ResumeLayout(False)
        Me.frmCounterAPulseWeight.PerformLayout()
        Me.frmCounterBPulseWeight.ResumeLayout(False)
        Me.frmCounterBPulseWeight.PerformLayout()
        Me.pnlMeasureScale.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmElettricScale As System.Windows.Forms.GroupBox
    Friend WithEvents m_MaxElectricScale As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_MinElectricScale As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents frmCounterAPulseWeight As System.Windows.Forms.GroupBox
    Friend WithEvents m_CounterAPulseWeight As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbMeasureDigitalPointCounterA As System.Windows.Forms.ComboBox
    Friend WithEvents frmCounterBPulseWeight As System.Windows.Forms.GroupBox
    Friend WithEvents cmbMeasureDigitalPointCounterB As System.Windows.Forms.ComboBox
    Friend WithEvents m_CounterBPulseWeight As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlMeasureScale As System.Windows.Forms.Panel
End Class
