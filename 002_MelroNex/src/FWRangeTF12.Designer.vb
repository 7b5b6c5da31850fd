<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWRangeTF12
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
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.frmTFxFunction = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbTFxFunction = New System.Windows.Forms.ComboBox()
        Me.frmCounterA = New System.Windows.Forms.GroupBox()
        Me.m_ImpGiroA = New MelroNex.FensaVik4or6DigitBox()
        Me.cmbUnitaIngA = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.frmDigitalInFunction = New System.Windows.Forms.GroupBox()
        Me.optTF12DigInFunction000 = New System.Windows.Forms.RadioButton()
        Me.optTF12DigInFunction001 = New System.Windows.Forms.RadioButton()
        Me.optTF12DigInFunction002 = New System.Windows.Forms.RadioButton()
        Me.optTF12DigInFunction003 = New System.Windows.Forms.RadioButton()
        Me.optTF12DigInFunction004 = New System.Windows.Forms.RadioButton()
        Me.frmCounterB = New System.Windows.Forms.GroupBox()
        Me.m_ImpGiroB = New MelroNex.FensaVik4or6DigitBox()
        Me.cmbUnitaIngB = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.frmTFxFunction.SuspendLayout()
        Me.frmCounterA.SuspendLayout()
        Me.frmDigitalInFunction.SuspendLayout()
        Me.frmCounterB.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.TabIndex = 0
        '
        'frmTFxFunction
        '
        Me.frmTFxFunction.Controls.Add(Me.Label1)
        Me.frmTFxFunction.Controls.Add(Me.cmbTFxFunction)
        Me.frmTFxFunction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmTFxFunction.Location = New System.Drawing.Point(91, 66)
        Me.frmTFxFunction.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmTFxFunction.Name = "frmTFxFunction"
        Me.frmTFxFunction.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmTFxFunction.Size = New System.Drawing.Size(629, 103)
        Me.frmTFxFunction.TabIndex = 1
        Me.frmTFxFunction.TabStop = False
        Me.frmTFxFunction.Text = "GroupBox3"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 57)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(599, 34)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nota:Selezione della funzione da applicare agli ingressi A e B, il cui risultato " & _
            "viene visualizzato sulla 2° riga. La 1° riga visualizza sempre il canale A."
        '
        'cmbTFxFunction
        '
        Me.cmbTFxFunction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTFxFunction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTFxFunction.FormattingEnabled = True
        Me.cmbTFxFunction.Location = New System.Drawing.Point(12, 23)
        Me.cmbTFxFunction.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbTFxFunction.Name = "cmbTFxFunction"
        Me.cmbTFxFunction.Size = New System.Drawing.Size(593, 25)
        Me.cmbTFxFunction.TabIndex = 0
        '
        'frmCounterA
        '
        Me.frmCounterA.Controls.Add(Me.m_ImpGiroA)
        Me.frmCounterA.Controls.Add(Me.cmbUnitaIngA)
        Me.frmCounterA.Controls.Add(Me.Label5)
        Me.frmCounterA.Controls.Add(Me.Label6)
        Me.frmCounterA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmCounterA.Location = New System.Drawing.Point(91, 170)
        Me.frmCounterA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmCounterA.Name = "frmCounterA"
        Me.frmCounterA.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmCounterA.Size = New System.Drawing.Size(324, 105)
        Me.frmCounterA.TabIndex = 2
        Me.frmCounterA.TabStop = False
        Me.frmCounterA.Text = "frmCounterA"
        '
        'm_ImpGiroA
        '
        Me.m_ImpGiroA.Digit4or6 = 4
        Me.m_ImpGiroA.DPScale = 5
        Me.m_ImpGiroA.DPScaleMax = 5
        Me.m_ImpGiroA.DPScaleMin = 5
        Me.m_ImpGiroA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_ImpGiroA.Location = New System.Drawing.Point(227, 23)
        Me.m_ImpGiroA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_ImpGiroA.Max = 9999
        Me.m_ImpGiroA.Min = 1
        Me.m_ImpGiroA.Name = "m_ImpGiroA"
        Me.m_ImpGiroA.Size = New System.Drawing.Size(81, 23)
        Me.m_ImpGiroA.StopRaiseEvent = False
        Me.m_ImpGiroA.TabIndex = 1
        Me.m_ImpGiroA.Text = "1000 "
        Me.m_ImpGiroA.UnitaIngegneristica = ""
        Me.m_ImpGiroA.Value = 1000
        Me.m_ImpGiroA.ValueSingle = 1000.0!
        '
        'cmbUnitaIngA
        '
        Me.cmbUnitaIngA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnitaIngA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUnitaIngA.FormattingEnabled = True
        Me.cmbUnitaIngA.Location = New System.Drawing.Point(227, 59)
        Me.cmbUnitaIngA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbUnitaIngA.Name = "cmbUnitaIngA"
        Me.cmbUnitaIngA.Size = New System.Drawing.Size(80, 25)
        Me.cmbUnitaIngA.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 32)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(196, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Impulsion pour révolution:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 69)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 17)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Label6"
        '
        'frmDigitalInFunction
        '
        Me.frmDigitalInFunction.Controls.Add(Me.optTF12DigInFunction000)
        Me.frmDigitalInFunction.Controls.Add(Me.optTF12DigInFunction001)
        Me.frmDigitalInFunction.Controls.Add(Me.optTF12DigInFunction002)
        Me.frmDigitalInFunction.Controls.Add(Me.optTF12DigInFunction003)
        Me.frmDigitalInFunction.Controls.Add(Me.optTF12DigInFunction004)
        Me.frmDigitalInFunction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDigitalInFunction.Location = New System.Drawing.Point(429, 170)
        Me.frmDigitalInFunction.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmDigitalInFunction.Name = "frmDigitalInFunction"
        Me.frmDigitalInFunction.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmDigitalInFunction.Size = New System.Drawing.Size(291, 220)
        Me.frmDigitalInFunction.TabIndex = 4
        Me.frmDigitalInFunction.TabStop = False
        Me.frmDigitalInFunction.Text = "???RangeHSX"
        '
        'optTF12DigInFunction000
        '
        Me.optTF12DigInFunction000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTF12DigInFunction000.Location = New System.Drawing.Point(13, 22)
        Me.optTF12DigInFunction000.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optTF12DigInFunction000.Name = "optTF12DigInFunction000"
        Me.optTF12DigInFunction000.Size = New System.Drawing.Size(268, 38)
        Me.optTF12DigInFunction000.TabIndex = 0
        Me.optTF12DigInFunction000.TabStop = True
        Me.optTF12DigInFunction000.Text = "???Nessuno"
        Me.optTF12DigInFunction000.UseVisualStyleBackColor = True
        '
        'optTF12DigInFunction001
        '
        Me.optTF12DigInFunction001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTF12DigInFunction001.Location = New System.Drawing.Point(13, 60)
        Me.optTF12DigInFunction001.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optTF12DigInFunction001.Name = "optTF12DigInFunction001"
        Me.optTF12DigInFunction001.Size = New System.Drawing.Size(268, 38)
        Me.optTF12DigInFunction001.TabIndex = 1
        Me.optTF12DigInFunction001.TabStop = True
        Me.optTF12DigInFunction001.Text = "???SX"
        Me.optTF12DigInFunction001.UseVisualStyleBackColor = True
        '
        'optTF12DigInFunction002
        '
        Me.optTF12DigInFunction002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTF12DigInFunction002.Location = New System.Drawing.Point(13, 98)
        Me.optTF12DigInFunction002.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optTF12DigInFunction002.Name = "optTF12DigInFunction002"
        Me.optTF12DigInFunction002.Size = New System.Drawing.Size(268, 38)
        Me.optTF12DigInFunction002.TabIndex = 2
        Me.optTF12DigInFunction002.TabStop = True
        Me.optTF12DigInFunction002.Text = "???SY"
        Me.optTF12DigInFunction002.UseVisualStyleBackColor = True
        '
        'optTF12DigInFunction003
        '
        Me.optTF12DigInFunction003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTF12DigInFunction003.Location = New System.Drawing.Point(13, 137)
        Me.optTF12DigInFunction003.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optTF12DigInFunction003.Name = "optTF12DigInFunction003"
        Me.optTF12DigInFunction003.Size = New System.Drawing.Size(268, 38)
        Me.optTF12DigInFunction003.TabIndex = 3
        Me.optTF12DigInFunction003.TabStop = True
        Me.optTF12DigInFunction003.Text = "???AV"
        Me.optTF12DigInFunction003.UseVisualStyleBackColor = True
        '
        'optTF12DigInFunction004
        '
        Me.optTF12DigInFunction004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTF12DigInFunction004.Location = New System.Drawing.Point(13, 175)
        Me.optTF12DigInFunction004.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optTF12DigInFunction004.Name = "optTF12DigInFunction004"
        Me.optTF12DigInFunction004.Size = New System.Drawing.Size(268, 38)
        Me.optTF12DigInFunction004.TabIndex = 4
        Me.optTF12DigInFunction004.TabStop = True
        Me.optTF12DigInFunction004.Text = "???Alarmas con función de puesta a cero y puesta a cero de contadores"
        Me.optTF12DigInFunction004.UseVisualStyleBackColor = True
        '
        'frmCounterB
        '
        Me.frmCounterB.Controls.Add(Me.m_ImpGiroB)
        Me.frmCounterB.Controls.Add(Me.cmbUnitaIngB)
        Me.frmCounterB.Controls.Add(Me.Label2)
        Me.frmCounterB.Controls.Add(Me.Label3)
        Me.frmCounterB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmCounterB.Location = New System.Drawing.Point(91, 286)
        Me.frmCounterB.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmCounterB.Name = "frmCounterB"
        Me.frmCounterB.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmCounterB.Size = New System.Drawing.Size(324, 105)
        Me.frmCounterB.TabIndex = 3
        Me.frmCounterB.TabStop = False
        Me.frmCounterB.Text = "???frmCounterB"
        '
        'm_ImpGiroB
        '
        Me.m_ImpGiroB.Digit4or6 = 4
        Me.m_ImpGiroB.DPScale = 5
        Me.m_ImpGiroB.DPScaleMax = 5
        Me.m_ImpGiroB.DPScaleMin = 5
        Me.m_ImpGiroB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_ImpGiroB.Location = New System.Drawing.Point(227, 23)
        Me.m_ImpGiroB.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_ImpGiroB.Max = 9999
        Me.m_ImpGiroB.Min = 1
        Me.m_ImpGiroB.Name = "m_ImpGiroB"
        Me.m_ImpGiroB.Size = New System.Drawing.Size(81, 23)
        Me.m_ImpGiroB.StopRaiseEvent = False
        Me.m_ImpGiroB.TabIndex = 1
        Me.m_ImpGiroB.Text = "1000 "
        Me.m_ImpGiroB.UnitaIngegneristica = ""
        Me.m_ImpGiroB.Value = 1000
        Me.m_ImpGiroB.ValueSingle = 1000.0!
        '
        'cmbUnitaIngB
        '
        Me.cmbUnitaIngB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnitaIngB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUnitaIngB.FormattingEnabled = True
        Me.cmbUnitaIngB.Location = New System.Drawing.Point(227, 59)
        Me.cmbUnitaIngB.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbUnitaIngB.Name = "cmbUnitaIngB"
        Me.cmbUnitaIngB.Size = New System.Drawing.Size(80, 25)
        Me.cmbUnitaIngB.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(196, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Impulsion pour révolution:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 69)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Label3"
        '
        'FWRangeTF12
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(811, 441)
        Me.Controls.Add(Me.frmCounterB)
        Me.Controls.Add(Me.frmDigitalInFunction)
        Me.Controls.Add(Me.frmTFxFunction)
        Me.Controls.Add(Me.frmCounterA)
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Name = "FWRangeTF12"
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.frmCounterA, 0)
        Me.Controls.SetChildIndex(Me.frmTFxFunction, 0)
        Me.Controls.SetChildIndex(Me.frmDigitalInFunction, 0)
        Me.Controls.SetChildIndex(Me.frmCounterB, 0)
        Me.frmTFxFunction.ResumeLayout(False)
        Me.frmCounterA.ResumeLayout(False)
        Me.frmCounterA.PerformLayout()
        Me.frmDigitalInFunction.ResumeLayout(False)
        Me.frmCounterB.ResumeLayout(False)
        Me.frmCounterB.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmTFxFunction As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbTFxFunction As System.Windows.Forms.ComboBox
    Friend WithEvents frmCounterA As System.Windows.Forms.GroupBox
    Friend WithEvents m_ImpGiroA As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents cmbUnitaIngA As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents frmDigitalInFunction As System.Windows.Forms.GroupBox
    Friend WithEvents optTF12DigInFunction004 As System.Windows.Forms.RadioButton
    Friend WithEvents optTF12DigInFunction000 As System.Windows.Forms.RadioButton
    Friend WithEvents optTF12DigInFunction001 As System.Windows.Forms.RadioButton
    Friend WithEvents optTF12DigInFunction002 As System.Windows.Forms.RadioButton
    Friend WithEvents optTF12DigInFunction003 As System.Windows.Forms.RadioButton
    Friend WithEvents frmCounterB As System.Windows.Forms.GroupBox
    Friend WithEvents m_ImpGiroB As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents cmbUnitaIngB As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
