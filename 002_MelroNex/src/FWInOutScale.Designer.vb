<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWInOutScale
    Inherits FWizardBase

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in ambito progettazione.  
    'Non modificarla nell'ambito dell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.frmLinearizzazione = New System.Windows.Forms.GroupBox
        Me.optLinearize000 = New System.Windows.Forms.RadioButton
        Me.optLinearize001 = New System.Windows.Forms.RadioButton
        Me.frmElettricScale = New System.Windows.Forms.GroupBox
        Me.m_MaxElectricScale = New MelroNex.FensaVik4or6DigitBox
        Me.m_MinElectricScale = New MelroNex.FensaVik4or6DigitBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.frmMeasureScale = New System.Windows.Forms.GroupBox
        Me.m_MaxMeasureScale = New MelroNex.FensaVik4or6DigitBox
        Me.m_MinMeasureScale = New MelroNex.FensaVik4or6DigitBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.frmLinearizzazione.SuspendLayout()
        Me.frmElettricScale.SuspendLayout()
        Me.frmMeasureScale.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.TabIndex = 0
        '
        'frmLinearizzazione
        '
        Me.frmLinearizzazione.Controls.Add(Me.optLinearize000)
        Me.frmLinearizzazione.Controls.Add(Me.optLinearize001)
        Me.frmLinearizzazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmLinearizzazione.Location = New System.Drawing.Point(140, 299)
        Me.frmLinearizzazione.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmLinearizzazione.Name = "frmLinearizzazione"
        Me.frmLinearizzazione.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmLinearizzazione.Size = New System.Drawing.Size(280, 79)
        Me.frmLinearizzazione.TabIndex = 3
        Me.frmLinearizzazione.TabStop = False
        Me.frmLinearizzazione.Text = "???DigitalInFunction"
        '
        'optLinearize000
        '
        Me.optLinearize000.AutoSize = True
        Me.optLinearize000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLinearize000.Location = New System.Drawing.Point(13, 22)
        Me.optLinearize000.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optLinearize000.Name = "optLinearize000"
        Me.optLinearize000.Size = New System.Drawing.Size(109, 21)
        Me.optLinearize000.TabIndex = 0
        Me.optLinearize000.TabStop = True
        Me.optLinearize000.Text = "???Nessuno"
        Me.optLinearize000.UseVisualStyleBackColor = True
        '
        'optLinearize001
        '
        Me.optLinearize001.AutoSize = True
        Me.optLinearize001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLinearize001.Location = New System.Drawing.Point(13, 47)
        Me.optLinearize001.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optLinearize001.Name = "optLinearize001"
        Me.optLinearize001.Size = New System.Drawing.Size(71, 21)
        Me.optLinearize001.TabIndex = 1
        Me.optLinearize001.TabStop = True
        Me.optLinearize001.Text = "???SX"
        Me.optLinearize001.UseVisualStyleBackColor = True
        '
        'frmElettricScale
        '
        Me.frmElettricScale.Controls.Add(Me.m_MaxElectricScale)
        Me.frmElettricScale.Controls.Add(Me.m_MinElectricScale)
        Me.frmElettricScale.Controls.Add(Me.Label5)
        Me.frmElettricScale.Controls.Add(Me.Label4)
        Me.frmElettricScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmElettricScale.Location = New System.Drawing.Point(140, 80)
        Me.frmElettricScale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmElettricScale.Name = "frmElettricScale"
        Me.frmElettricScale.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmElettricScale.Size = New System.Drawing.Size(532, 95)
        Me.frmElettricScale.TabIndex = 1
        Me.frmElettricScale.TabStop = False
        Me.frmElettricScale.Text = "GroupBox1"
        '
        'm_MaxElectricScale
        '
        Me.m_MaxElectricScale.Digit4or6 = 4
        Me.m_MaxElectricScale.DPScale = 5
        Me.m_MaxElectricScale.DPScaleMax = 5
        Me.m_MaxElectricScale.DPScaleMin = 5
        Me.m_MaxElectricScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_MaxElectricScale.Location = New System.Drawing.Point(371, 53)
        Me.m_MaxElectricScale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_MaxElectricScale.Max = 1500
        Me.m_MaxElectricScale.Min = -1000
        Me.m_MaxElectricScale.Name = "m_MaxElectricScale"
        Me.m_MaxElectricScale.Size = New System.Drawing.Size(100, 23)
        Me.m_MaxElectricScale.StopRaiseEvent = False
        Me.m_MaxElectricScale.TabIndex = 3
        Me.m_MaxElectricScale.Text = "0 "
        Me.m_MaxElectricScale.UnitaIngegneristica = ""
        Me.m_MaxElectricScale.Value = 0
        Me.m_MaxElectricScale.ValueSingle = 0
        '
        'm_MinElectricScale
        '
        Me.m_MinElectricScale.Digit4or6 = 4
        Me.m_MinElectricScale.DPScale = 5
        Me.m_MinElectricScale.DPScaleMax = 5
        Me.m_MinElectricScale.DPScaleMin = 5
        Me.m_MinElectricScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_MinElectricScale.Location = New System.Drawing.Point(371, 25)
        Me.m_MinElectricScale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_MinElectricScale.Max = 1500
        Me.m_MinElectricScale.Min = -1000
        Me.m_MinElectricScale.Name = "m_MinElectricScale"
        Me.m_MinElectricScale.Size = New System.Drawing.Size(100, 23)
        Me.m_MinElectricScale.StopRaiseEvent = False
        Me.m_MinElectricScale.TabIndex = 1
        Me.m_MinElectricScale.Text = "0 "
        Me.m_MinElectricScale.UnitaIngegneristica = ""
        Me.m_MinElectricScale.Value = 0
        Me.m_MinElectricScale.ValueSingle = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 62)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 17)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Label5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 33)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Label4"
        '
        'frmMeasureScale
        '
        Me.frmMeasureScale.Controls.Add(Me.m_MaxMeasureScale)
        Me.frmMeasureScale.Controls.Add(Me.m_MinMeasureScale)
        Me.frmMeasureScale.Controls.Add(Me.Label1)
        Me.frmMeasureScale.Controls.Add(Me.Label2)
        Me.frmMeasureScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmMeasureScale.Location = New System.Drawing.Point(140, 190)
        Me.frmMeasureScale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmMeasureScale.Name = "frmMeasureScale"
        Me.frmMeasureScale.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmMeasureScale.Size = New System.Drawing.Size(532, 95)
        Me.frmMeasureScale.TabIndex = 2
        Me.frmMeasureScale.TabStop = False
        Me.frmMeasureScale.Text = "GroupBox1"
        '
        'm_MaxMeasureScale
        '
        Me.m_MaxMeasureScale.Digit4or6 = 4
        Me.m_MaxMeasureScale.DPScale = 5
        Me.m_MaxMeasureScale.DPScaleMax = 5
        Me.m_MaxMeasureScale.DPScaleMin = 5
        Me.m_MaxMeasureScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_MaxMeasureScale.Location = New System.Drawing.Point(371, 53)
        Me.m_MaxMeasureScale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_MaxMeasureScale.Max = 1500
        Me.m_MaxMeasureScale.Min = -1000
        Me.m_MaxMeasureScale.Name = "m_MaxMeasureScale"
        Me.m_MaxMeasureScale.Size = New System.Drawing.Size(100, 23)
        Me.m_MaxMeasureScale.StopRaiseEvent = False
        Me.m_MaxMeasureScale.TabIndex = 3
        Me.m_MaxMeasureScale.Text = "0 "
        Me.m_MaxMeasureScale.UnitaIngegneristica = ""
        Me.m_MaxMeasureScale.Value = 0
        Me.m_MaxMeasureScale.ValueSingle = 0
        '
        'm_MinMeasureScale
        '
        Me.m_MinMeasureScale.Digit4or6 = 4
        Me.m_MinMeasureScale.DPScale = 5
        Me.m_MinMeasureScale.DPScaleMax = 5
        Me.m_MinMeasureScale.DPScaleMin = 5
        Me.m_MinMeasureScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_MinMeasureScale.Location = New System.Drawing.Point(371, 25)
        Me.m_MinMeasureScale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_MinMeasureScale.Max = 1500
        Me.m_MinMeasureScale.Min = -1000
        Me.m_MinMeasureScale.Name = "m_MinMeasureScale"
        Me.m_MinMeasureScale.Size = New System.Drawing.Size(100, 23)
        Me.m_MinMeasureScale.StopRaiseEvent = False
        Me.m_MinMeasureScale.TabIndex = 1
        Me.m_MinMeasureScale.Text = "0 "
        Me.m_MinMeasureScale.UnitaIngegneristica = ""
        Me.m_MinMeasureScale.Value = 0
        Me.m_MinMeasureScale.ValueSingle = 0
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
        'FWInOutScale
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(811, 441)
        Me.Controls.Add(Me.frmMeasureScale)
        Me.Controls.Add(Me.frmElettricScale)
        Me.Controls.Add(Me.frmLinearizzazione)
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Name = "FWInOutScale"
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.frmLinearizzazione, 0)
        Me.Controls.SetChildIndex(Me.frmElettricScale, 0)
        Me.Controls.SetChildIndex(Me.frmMeasureScale, 0)
        Me.frmLinearizzazione.ResumeLayout(False)
        Me.frmLinearizzazione.PerformLayout()
        Me.frmElettricScale.ResumeLayout(False)
        Me.frmElettricScale.PerformLayout()
        Me.frmMeasureScale.ResumeLayout(False)
        Me.frmMeasureScale.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmLinearizzazione As System.Windows.Forms.GroupBox
    Friend WithEvents optLinearize000 As System.Windows.Forms.RadioButton
    Friend WithEvents optLinearize001 As System.Windows.Forms.RadioButton
    Friend WithEvents frmElettricScale As System.Windows.Forms.GroupBox
    Friend WithEvents m_MaxElectricScale As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_MinElectricScale As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents frmMeasureScale As System.Windows.Forms.GroupBox
    Friend WithEvents m_MaxMeasureScale As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_MinMeasureScale As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
