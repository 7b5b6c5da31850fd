<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWFiltroDigitale
    Inherits MelroNex.FWizardBase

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
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.frmDigitalFilter = New System.Windows.Forms.GroupBox
        Me.m_Coeff = New MelroNex.FensaVik4or6DigitBox
        Me.m_Campo = New MelroNex.FensaVik4or6DigitBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.frmDigitalFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.TabIndex = 0
        '
        'frmDigitalFilter
        '
        Me.frmDigitalFilter.Controls.Add(Me.m_Coeff)
        Me.frmDigitalFilter.Controls.Add(Me.m_Campo)
        Me.frmDigitalFilter.Controls.Add(Me.Label5)
        Me.frmDigitalFilter.Controls.Add(Me.Label4)
        Me.frmDigitalFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDigitalFilter.Location = New System.Drawing.Point(184, 164)
        Me.frmDigitalFilter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmDigitalFilter.Name = "frmDigitalFilter"
        Me.frmDigitalFilter.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmDigitalFilter.Size = New System.Drawing.Size(443, 95)
        Me.frmDigitalFilter.TabIndex = 1
        Me.frmDigitalFilter.TabStop = False
        Me.frmDigitalFilter.Text = "GroupBox1"
        '
        'm_Coeff
        '
        Me.m_Coeff.Digit4or6 = 4
        Me.m_Coeff.DPScale = CType(5, Short)
        Me.m_Coeff.DPScaleMax = CType(5, Short)
        Me.m_Coeff.DPScaleMin = CType(5, Short)
        Me.m_Coeff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_Coeff.Location = New System.Drawing.Point(319, 53)
        Me.m_Coeff.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_Coeff.Max = 32
        Me.m_Coeff.Min = 1
        Me.m_Coeff.Name = "m_Coeff"
        Me.m_Coeff.Size = New System.Drawing.Size(100, 23)
        Me.m_Coeff.StopRaiseEvent = False
        Me.m_Coeff.TabIndex = 3
        Me.m_Coeff.Text = "1 "
        Me.m_Coeff.UnitaIngegneristica = ""
        Me.m_Coeff.Value = CType(1, Short)
        Me.m_Coeff.ValueSingle = 1
        '
        'm_Campo
        '
        Me.m_Campo.Digit4or6 = 4
        Me.m_Campo.DPScale = CType(5, Short)
        Me.m_Campo.DPScaleMax = CType(5, Short)
        Me.m_Campo.DPScaleMin = CType(5, Short)
        Me.m_Campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_Campo.Location = New System.Drawing.Point(319, 25)
        Me.m_Campo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_Campo.Max = 1500
        Me.m_Campo.Min = -1000
        Me.m_Campo.Name = "m_Campo"
        Me.m_Campo.Size = New System.Drawing.Size(100, 23)
        Me.m_Campo.StopRaiseEvent = False
        Me.m_Campo.TabIndex = 1
        Me.m_Campo.Text = "0 "
        Me.m_Campo.UnitaIngegneristica = ""
        Me.m_Campo.Value = CType(0, Short)
        Me.m_Campo.ValueSingle = 0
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
        'FWFiltroDigitale
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(811, 441)
        Me.Controls.Add(Me.frmDigitalFilter)
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Name = "FWFiltroDigitale"
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.frmDigitalFilter, 0)
        Me.frmDigitalFilter.ResumeLayout(False)
        Me.frmDigitalFilter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmDigitalFilter As System.Windows.Forms.GroupBox
    Friend WithEvents m_Coeff As FensaVik4or6DigitBox
    Friend WithEvents m_Campo As FensaVik4or6DigitBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
