<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWLinearize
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
        Me.frmLinearize = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.m_LinearizeIn1 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut1 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn2 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut2 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn3 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut3 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn4 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut4 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn5 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut5 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn6 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut6 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn7 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut7 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn8 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut8 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn9 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut9 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn10 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut10 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn11 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut11 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn12 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut12 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn13 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut13 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn14 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut14 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn15 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut15 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeIn16 = New MelroNex.FensaVik4or6DigitBox
        Me.m_LinearizeOut16 = New MelroNex.FensaVik4or6DigitBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbNumSpezzate = New System.Windows.Forms.ComboBox
        Me.frmLinearize.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.TabIndex = 0
        '
        'frmLinearize
        '
        Me.frmLinearize.Controls.Add(Me.PictureBox1)
        Me.frmLinearize.Controls.Add(Me.Label4)
        Me.frmLinearize.Controls.Add(Me.Label3)
        Me.frmLinearize.Controls.Add(Me.Label2)
        Me.frmLinearize.Controls.Add(Me.Label1)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn1)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut1)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn2)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut2)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn3)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut3)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn4)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut4)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn5)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut5)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn6)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut6)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn7)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut7)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn8)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut8)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn9)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut9)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn10)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut10)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn11)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut11)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn12)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut12)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn13)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut13)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn14)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut14)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn15)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut15)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeIn16)
        Me.frmLinearize.Controls.Add(Me.m_LinearizeOut16)
        Me.frmLinearize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmLinearize.Location = New System.Drawing.Point(93, 127)
        Me.frmLinearize.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmLinearize.Name = "frmLinearize"
        Me.frmLinearize.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmLinearize.Size = New System.Drawing.Size(624, 261)
        Me.frmLinearize.TabIndex = 3
        Me.frmLinearize.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(308, 20)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(2, 222)
        Me.PictureBox1.TabIndex = 36
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(348, 20)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 16)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(484, 20)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 16)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Label3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(157, 20)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(21, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_LinearizeIn1
        '
        Me.m_LinearizeIn1.Digit4or6 = 4
        Me.m_LinearizeIn1.DPScale = 5
        Me.m_LinearizeIn1.DPScaleMax = 5
        Me.m_LinearizeIn1.DPScaleMin = 5
        Me.m_LinearizeIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn1.Location = New System.Drawing.Point(21, 39)
        Me.m_LinearizeIn1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn1.Max = 9999
        Me.m_LinearizeIn1.Min = -9999
        Me.m_LinearizeIn1.Name = "m_LinearizeIn1"
        Me.m_LinearizeIn1.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn1.StopRaiseEvent = False
        Me.m_LinearizeIn1.TabIndex = 2
        Me.m_LinearizeIn1.Text = "9999 "
        Me.m_LinearizeIn1.UnitaIngegneristica = ""
        Me.m_LinearizeIn1.Value = 9999
        Me.m_LinearizeIn1.ValueSingle = 9999
        '
        'm_LinearizeOut1
        '
        Me.m_LinearizeOut1.Digit4or6 = 4
        Me.m_LinearizeOut1.DPScale = 5
        Me.m_LinearizeOut1.DPScaleMax = 5
        Me.m_LinearizeOut1.DPScaleMin = 5
        Me.m_LinearizeOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut1.Location = New System.Drawing.Point(157, 39)
        Me.m_LinearizeOut1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut1.Max = 9999
        Me.m_LinearizeOut1.Min = -9999
        Me.m_LinearizeOut1.Name = "m_LinearizeOut1"
        Me.m_LinearizeOut1.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut1.StopRaiseEvent = False
        Me.m_LinearizeOut1.TabIndex = 3
        Me.m_LinearizeOut1.Text = "9999 "
        Me.m_LinearizeOut1.UnitaIngegneristica = ""
        Me.m_LinearizeOut1.Value = 9999
        Me.m_LinearizeOut1.ValueSingle = 9999
        '
        'm_LinearizeIn2
        '
        Me.m_LinearizeIn2.Digit4or6 = 6
        Me.m_LinearizeIn2.DPScale = 5
        Me.m_LinearizeIn2.DPScaleMax = 5
        Me.m_LinearizeIn2.DPScaleMin = 5
        Me.m_LinearizeIn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn2.Location = New System.Drawing.Point(21, 65)
        Me.m_LinearizeIn2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn2.Max = 9999
        Me.m_LinearizeIn2.Min = -9999
        Me.m_LinearizeIn2.Name = "m_LinearizeIn2"
        Me.m_LinearizeIn2.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn2.StopRaiseEvent = False
        Me.m_LinearizeIn2.TabIndex = 4
        Me.m_LinearizeIn2.Text = "1000 "
        Me.m_LinearizeIn2.UnitaIngegneristica = ""
        Me.m_LinearizeIn2.Value = 1000
        Me.m_LinearizeIn2.ValueSingle = 1000
        '
        'm_LinearizeOut2
        '
        Me.m_LinearizeOut2.Digit4or6 = 6
        Me.m_LinearizeOut2.DPScale = 5
        Me.m_LinearizeOut2.DPScaleMax = 5
        Me.m_LinearizeOut2.DPScaleMin = 5
        Me.m_LinearizeOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut2.Location = New System.Drawing.Point(157, 65)
        Me.m_LinearizeOut2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut2.Max = 9999
        Me.m_LinearizeOut2.Min = -9999
        Me.m_LinearizeOut2.Name = "m_LinearizeOut2"
        Me.m_LinearizeOut2.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut2.StopRaiseEvent = False
        Me.m_LinearizeOut2.TabIndex = 5
        Me.m_LinearizeOut2.Text = "1000 "
        Me.m_LinearizeOut2.UnitaIngegneristica = ""
        Me.m_LinearizeOut2.Value = 1000
        Me.m_LinearizeOut2.ValueSingle = 1000
        '
        'm_LinearizeIn3
        '
        Me.m_LinearizeIn3.Digit4or6 = 6
        Me.m_LinearizeIn3.DPScale = 5
        Me.m_LinearizeIn3.DPScaleMax = 5
        Me.m_LinearizeIn3.DPScaleMin = 5
        Me.m_LinearizeIn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn3.Location = New System.Drawing.Point(21, 91)
        Me.m_LinearizeIn3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn3.Max = 9999
        Me.m_LinearizeIn3.Min = -9999
        Me.m_LinearizeIn3.Name = "m_LinearizeIn3"
        Me.m_LinearizeIn3.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn3.StopRaiseEvent = False
        Me.m_LinearizeIn3.TabIndex = 6
        Me.m_LinearizeIn3.Text = "1000 "
        Me.m_LinearizeIn3.UnitaIngegneristica = ""
        Me.m_LinearizeIn3.Value = 1000
        Me.m_LinearizeIn3.ValueSingle = 1000
        '
        'm_LinearizeOut3
        '
        Me.m_LinearizeOut3.Digit4or6 = 6
        Me.m_LinearizeOut3.DPScale = 5
        Me.m_LinearizeOut3.DPScaleMax = 5
        Me.m_LinearizeOut3.DPScaleMin = 5
        Me.m_LinearizeOut3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut3.Location = New System.Drawing.Point(157, 91)
        Me.m_LinearizeOut3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut3.Max = 9999
        Me.m_LinearizeOut3.Min = -9999
        Me.m_LinearizeOut3.Name = "m_LinearizeOut3"
        Me.m_LinearizeOut3.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut3.StopRaiseEvent = False
        Me.m_LinearizeOut3.TabIndex = 7
        Me.m_LinearizeOut3.Text = "1000 "
        Me.m_LinearizeOut3.UnitaIngegneristica = ""
        Me.m_LinearizeOut3.Value = 1000
        Me.m_LinearizeOut3.ValueSingle = 1000
        '
        'm_LinearizeIn4
        '
        Me.m_LinearizeIn4.Digit4or6 = 6
        Me.m_LinearizeIn4.DPScale = 5
        Me.m_LinearizeIn4.DPScaleMax = 5
        Me.m_LinearizeIn4.DPScaleMin = 5
        Me.m_LinearizeIn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn4.Location = New System.Drawing.Point(21, 117)
        Me.m_LinearizeIn4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn4.Max = 9999
        Me.m_LinearizeIn4.Min = -9999
        Me.m_LinearizeIn4.Name = "m_LinearizeIn4"
        Me.m_LinearizeIn4.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn4.StopRaiseEvent = False
        Me.m_LinearizeIn4.TabIndex = 8
        Me.m_LinearizeIn4.Text = "1000 "
        Me.m_LinearizeIn4.UnitaIngegneristica = ""
        Me.m_LinearizeIn4.Value = 1000
        Me.m_LinearizeIn4.ValueSingle = 1000
        '
        'm_LinearizeOut4
        '
        Me.m_LinearizeOut4.Digit4or6 = 6
        Me.m_LinearizeOut4.DPScale = 5
        Me.m_LinearizeOut4.DPScaleMax = 5
        Me.m_LinearizeOut4.DPScaleMin = 5
        Me.m_LinearizeOut4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut4.Location = New System.Drawing.Point(157, 117)
        Me.m_LinearizeOut4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut4.Max = 9999
        Me.m_LinearizeOut4.Min = -9999
        Me.m_LinearizeOut4.Name = "m_LinearizeOut4"
        Me.m_LinearizeOut4.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut4.StopRaiseEvent = False
        Me.m_LinearizeOut4.TabIndex = 9
        Me.m_LinearizeOut4.Text = "1000 "
        Me.m_LinearizeOut4.UnitaIngegneristica = ""
        Me.m_LinearizeOut4.Value = 1000
        Me.m_LinearizeOut4.ValueSingle = 1000
        '
        'm_LinearizeIn5
        '
        Me.m_LinearizeIn5.Digit4or6 = 6
        Me.m_LinearizeIn5.DPScale = 5
        Me.m_LinearizeIn5.DPScaleMax = 5
        Me.m_LinearizeIn5.DPScaleMin = 5
        Me.m_LinearizeIn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn5.Location = New System.Drawing.Point(21, 143)
        Me.m_LinearizeIn5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn5.Max = 9999
        Me.m_LinearizeIn5.Min = -9999
        Me.m_LinearizeIn5.Name = "m_LinearizeIn5"
        Me.m_LinearizeIn5.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn5.StopRaiseEvent = False
        Me.m_LinearizeIn5.TabIndex = 10
        Me.m_LinearizeIn5.Text = "1000 "
        Me.m_LinearizeIn5.UnitaIngegneristica = ""
        Me.m_LinearizeIn5.Value = 1000
        Me.m_LinearizeIn5.ValueSingle = 1000
        '
        'm_LinearizeOut5
        '
        Me.m_LinearizeOut5.Digit4or6 = 6
        Me.m_LinearizeOut5.DPScale = 5
        Me.m_LinearizeOut5.DPScaleMax = 5
        Me.m_LinearizeOut5.DPScaleMin = 5
        Me.m_LinearizeOut5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut5.Location = New System.Drawing.Point(157, 143)
        Me.m_LinearizeOut5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut5.Max = 9999
        Me.m_LinearizeOut5.Min = -9999
        Me.m_LinearizeOut5.Name = "m_LinearizeOut5"
        Me.m_LinearizeOut5.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut5.StopRaiseEvent = False
        Me.m_LinearizeOut5.TabIndex = 11
        Me.m_LinearizeOut5.Text = "1000 "
        Me.m_LinearizeOut5.UnitaIngegneristica = ""
        Me.m_LinearizeOut5.Value = 1000
        Me.m_LinearizeOut5.ValueSingle = 1000
        '
        'm_LinearizeIn6
        '
        Me.m_LinearizeIn6.Digit4or6 = 6
        Me.m_LinearizeIn6.DPScale = 5
        Me.m_LinearizeIn6.DPScaleMax = 5
        Me.m_LinearizeIn6.DPScaleMin = 5
        Me.m_LinearizeIn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn6.Location = New System.Drawing.Point(21, 169)
        Me.m_LinearizeIn6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn6.Max = 9999
        Me.m_LinearizeIn6.Min = -9999
        Me.m_LinearizeIn6.Name = "m_LinearizeIn6"
        Me.m_LinearizeIn6.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn6.StopRaiseEvent = False
        Me.m_LinearizeIn6.TabIndex = 12
        Me.m_LinearizeIn6.Text = "1000 "
        Me.m_LinearizeIn6.UnitaIngegneristica = ""
        Me.m_LinearizeIn6.Value = 1000
        Me.m_LinearizeIn6.ValueSingle = 1000
        '
        'm_LinearizeOut6
        '
        Me.m_LinearizeOut6.Digit4or6 = 6
        Me.m_LinearizeOut6.DPScale = 5
        Me.m_LinearizeOut6.DPScaleMax = 5
        Me.m_LinearizeOut6.DPScaleMin = 5
        Me.m_LinearizeOut6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut6.Location = New System.Drawing.Point(157, 169)
        Me.m_LinearizeOut6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut6.Max = 9999
        Me.m_LinearizeOut6.Min = -9999
        Me.m_LinearizeOut6.Name = "m_LinearizeOut6"
        Me.m_LinearizeOut6.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut6.StopRaiseEvent = False
        Me.m_LinearizeOut6.TabIndex = 13
        Me.m_LinearizeOut6.Text = "1000 "
        Me.m_LinearizeOut6.UnitaIngegneristica = ""
        Me.m_LinearizeOut6.Value = 1000
        Me.m_LinearizeOut6.ValueSingle = 1000
        '
        'm_LinearizeIn7
        '
        Me.m_LinearizeIn7.Digit4or6 = 6
        Me.m_LinearizeIn7.DPScale = 5
        Me.m_LinearizeIn7.DPScaleMax = 5
        Me.m_LinearizeIn7.DPScaleMin = 5
        Me.m_LinearizeIn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn7.Location = New System.Drawing.Point(21, 194)
        Me.m_LinearizeIn7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn7.Max = 9999
        Me.m_LinearizeIn7.Min = -9999
        Me.m_LinearizeIn7.Name = "m_LinearizeIn7"
        Me.m_LinearizeIn7.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn7.StopRaiseEvent = False
        Me.m_LinearizeIn7.TabIndex = 14
        Me.m_LinearizeIn7.Text = "1000 "
        Me.m_LinearizeIn7.UnitaIngegneristica = ""
        Me.m_LinearizeIn7.Value = 1000
        Me.m_LinearizeIn7.ValueSingle = 1000
        '
        'm_LinearizeOut7
        '
        Me.m_LinearizeOut7.Digit4or6 = 6
        Me.m_LinearizeOut7.DPScale = 5
        Me.m_LinearizeOut7.DPScaleMax = 5
        Me.m_LinearizeOut7.DPScaleMin = 5
        Me.m_LinearizeOut7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut7.Location = New System.Drawing.Point(157, 194)
        Me.m_LinearizeOut7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut7.Max = 9999
        Me.m_LinearizeOut7.Min = -9999
        Me.m_LinearizeOut7.Name = "m_LinearizeOut7"
        Me.m_LinearizeOut7.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut7.StopRaiseEvent = False
        Me.m_LinearizeOut7.TabIndex = 15
        Me.m_LinearizeOut7.Text = "1000 "
        Me.m_LinearizeOut7.UnitaIngegneristica = ""
        Me.m_LinearizeOut7.Value = 1000
        Me.m_LinearizeOut7.ValueSingle = 1000
        '
        'm_LinearizeIn8
        '
        Me.m_LinearizeIn8.Digit4or6 = 6
        Me.m_LinearizeIn8.DPScale = 5
        Me.m_LinearizeIn8.DPScaleMax = 5
        Me.m_LinearizeIn8.DPScaleMin = 5
        Me.m_LinearizeIn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn8.Location = New System.Drawing.Point(21, 220)
        Me.m_LinearizeIn8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn8.Max = 9999
        Me.m_LinearizeIn8.Min = -9999
        Me.m_LinearizeIn8.Name = "m_LinearizeIn8"
        Me.m_LinearizeIn8.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn8.StopRaiseEvent = False
        Me.m_LinearizeIn8.TabIndex = 16
        Me.m_LinearizeIn8.Text = "1000 "
        Me.m_LinearizeIn8.UnitaIngegneristica = ""
        Me.m_LinearizeIn8.Value = 1000
        Me.m_LinearizeIn8.ValueSingle = 1000
        '
        'm_LinearizeOut8
        '
        Me.m_LinearizeOut8.Digit4or6 = 6
        Me.m_LinearizeOut8.DPScale = 5
        Me.m_LinearizeOut8.DPScaleMax = 5
        Me.m_LinearizeOut8.DPScaleMin = 5
        Me.m_LinearizeOut8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut8.Location = New System.Drawing.Point(157, 220)
        Me.m_LinearizeOut8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut8.Max = 9999
        Me.m_LinearizeOut8.Min = -9999
        Me.m_LinearizeOut8.Name = "m_LinearizeOut8"
        Me.m_LinearizeOut8.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut8.StopRaiseEvent = False
        Me.m_LinearizeOut8.TabIndex = 17
        Me.m_LinearizeOut8.Text = "1000 "
        Me.m_LinearizeOut8.UnitaIngegneristica = ""
        Me.m_LinearizeOut8.Value = 1000
        Me.m_LinearizeOut8.ValueSingle = 1000
        '
        'm_LinearizeIn9
        '
        Me.m_LinearizeIn9.Digit4or6 = 6
        Me.m_LinearizeIn9.DPScale = 5
        Me.m_LinearizeIn9.DPScaleMax = 5
        Me.m_LinearizeIn9.DPScaleMin = 5
        Me.m_LinearizeIn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn9.Location = New System.Drawing.Point(348, 39)
        Me.m_LinearizeIn9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn9.Max = 9999
        Me.m_LinearizeIn9.Min = -9999
        Me.m_LinearizeIn9.Name = "m_LinearizeIn9"
        Me.m_LinearizeIn9.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn9.StopRaiseEvent = False
        Me.m_LinearizeIn9.TabIndex = 20
        Me.m_LinearizeIn9.Text = "1000 "
        Me.m_LinearizeIn9.UnitaIngegneristica = ""
        Me.m_LinearizeIn9.Value = 1000
        Me.m_LinearizeIn9.ValueSingle = 1000
        '
        'm_LinearizeOut9
        '
        Me.m_LinearizeOut9.Digit4or6 = 6
        Me.m_LinearizeOut9.DPScale = 5
        Me.m_LinearizeOut9.DPScaleMax = 5
        Me.m_LinearizeOut9.DPScaleMin = 5
        Me.m_LinearizeOut9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut9.Location = New System.Drawing.Point(484, 39)
        Me.m_LinearizeOut9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut9.Max = 9999
        Me.m_LinearizeOut9.Min = -9999
        Me.m_LinearizeOut9.Name = "m_LinearizeOut9"
        Me.m_LinearizeOut9.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut9.StopRaiseEvent = False
        Me.m_LinearizeOut9.TabIndex = 21
        Me.m_LinearizeOut9.Text = "1000 "
        Me.m_LinearizeOut9.UnitaIngegneristica = ""
        Me.m_LinearizeOut9.Value = 1000
        Me.m_LinearizeOut9.ValueSingle = 1000
        '
        'm_LinearizeIn10
        '
        Me.m_LinearizeIn10.Digit4or6 = 6
        Me.m_LinearizeIn10.DPScale = 5
        Me.m_LinearizeIn10.DPScaleMax = 5
        Me.m_LinearizeIn10.DPScaleMin = 5
        Me.m_LinearizeIn10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn10.Location = New System.Drawing.Point(348, 65)
        Me.m_LinearizeIn10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn10.Max = 9999
        Me.m_LinearizeIn10.Min = -9999
        Me.m_LinearizeIn10.Name = "m_LinearizeIn10"
        Me.m_LinearizeIn10.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn10.StopRaiseEvent = False
        Me.m_LinearizeIn10.TabIndex = 22
        Me.m_LinearizeIn10.Text = "1000 "
        Me.m_LinearizeIn10.UnitaIngegneristica = ""
        Me.m_LinearizeIn10.Value = 1000
        Me.m_LinearizeIn10.ValueSingle = 1000
        '
        'm_LinearizeOut10
        '
        Me.m_LinearizeOut10.Digit4or6 = 6
        Me.m_LinearizeOut10.DPScale = 5
        Me.m_LinearizeOut10.DPScaleMax = 5
        Me.m_LinearizeOut10.DPScaleMin = 5
        Me.m_LinearizeOut10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut10.Location = New System.Drawing.Point(484, 65)
        Me.m_LinearizeOut10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut10.Max = 9999
        Me.m_LinearizeOut10.Min = -9999
        Me.m_LinearizeOut10.Name = "m_LinearizeOut10"
        Me.m_LinearizeOut10.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut10.StopRaiseEvent = False
        Me.m_LinearizeOut10.TabIndex = 23
        Me.m_LinearizeOut10.Text = "1000 "
        Me.m_LinearizeOut10.UnitaIngegneristica = ""
        Me.m_LinearizeOut10.Value = 1000
        Me.m_LinearizeOut10.ValueSingle = 1000
        '
        'm_LinearizeIn11
        '
        Me.m_LinearizeIn11.Digit4or6 = 6
        Me.m_LinearizeIn11.DPScale = 5
        Me.m_LinearizeIn11.DPScaleMax = 5
        Me.m_LinearizeIn11.DPScaleMin = 5
        Me.m_LinearizeIn11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn11.Location = New System.Drawing.Point(348, 91)
        Me.m_LinearizeIn11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn11.Max = 9999
        Me.m_LinearizeIn11.Min = -9999
        Me.m_LinearizeIn11.Name = "m_LinearizeIn11"
        Me.m_LinearizeIn11.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn11.StopRaiseEvent = False
        Me.m_LinearizeIn11.TabIndex = 24
        Me.m_LinearizeIn11.Text = "1000 "
        Me.m_LinearizeIn11.UnitaIngegneristica = ""
        Me.m_LinearizeIn11.Value = 1000
        Me.m_LinearizeIn11.ValueSingle = 1000
        '
        'm_LinearizeOut11
        '
        Me.m_LinearizeOut11.Digit4or6 = 6
        Me.m_LinearizeOut11.DPScale = 5
        Me.m_LinearizeOut11.DPScaleMax = 5
        Me.m_LinearizeOut11.DPScaleMin = 5
        Me.m_LinearizeOut11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut11.Location = New System.Drawing.Point(484, 91)
        Me.m_LinearizeOut11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut11.Max = 9999
        Me.m_LinearizeOut11.Min = -9999
        Me.m_LinearizeOut11.Name = "m_LinearizeOut11"
        Me.m_LinearizeOut11.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut11.StopRaiseEvent = False
        Me.m_LinearizeOut11.TabIndex = 25
        Me.m_LinearizeOut11.Text = "1000 "
        Me.m_LinearizeOut11.UnitaIngegneristica = ""
        Me.m_LinearizeOut11.Value = 1000
        Me.m_LinearizeOut11.ValueSingle = 1000
        '
        'm_LinearizeIn12
        '
        Me.m_LinearizeIn12.Digit4or6 = 6
        Me.m_LinearizeIn12.DPScale = 5
        Me.m_LinearizeIn12.DPScaleMax = 5
        Me.m_LinearizeIn12.DPScaleMin = 5
        Me.m_LinearizeIn12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn12.Location = New System.Drawing.Point(348, 117)
        Me.m_LinearizeIn12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn12.Max = 9999
        Me.m_LinearizeIn12.Min = -9999
        Me.m_LinearizeIn12.Name = "m_LinearizeIn12"
        Me.m_LinearizeIn12.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn12.StopRaiseEvent = False
        Me.m_LinearizeIn12.TabIndex = 26
        Me.m_LinearizeIn12.Text = "1000 "
        Me.m_LinearizeIn12.UnitaIngegneristica = ""
        Me.m_LinearizeIn12.Value = 1000
        Me.m_LinearizeIn12.ValueSingle = 1000
        '
        'm_LinearizeOut12
        '
        Me.m_LinearizeOut12.Digit4or6 = 6
        Me.m_LinearizeOut12.DPScale = 5
        Me.m_LinearizeOut12.DPScaleMax = 5
        Me.m_LinearizeOut12.DPScaleMin = 5
        Me.m_LinearizeOut12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut12.Location = New System.Drawing.Point(484, 117)
        Me.m_LinearizeOut12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut12.Max = 9999
        Me.m_LinearizeOut12.Min = -9999
        Me.m_LinearizeOut12.Name = "m_LinearizeOut12"
        Me.m_LinearizeOut12.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut12.StopRaiseEvent = False
        Me.m_LinearizeOut12.TabIndex = 27
        Me.m_LinearizeOut12.Text = "1000 "
        Me.m_LinearizeOut12.UnitaIngegneristica = ""
        Me.m_LinearizeOut12.Value = 1000
        Me.m_LinearizeOut12.ValueSingle = 1000
        '
        'm_LinearizeIn13
        '
        Me.m_LinearizeIn13.Digit4or6 = 6
        Me.m_LinearizeIn13.DPScale = 5
        Me.m_LinearizeIn13.DPScaleMax = 5
        Me.m_LinearizeIn13.DPScaleMin = 5
        Me.m_LinearizeIn13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn13.Location = New System.Drawing.Point(348, 143)
        Me.m_LinearizeIn13.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn13.Max = 9999
        Me.m_LinearizeIn13.Min = -9999
        Me.m_LinearizeIn13.Name = "m_LinearizeIn13"
        Me.m_LinearizeIn13.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn13.StopRaiseEvent = False
        Me.m_LinearizeIn13.TabIndex = 28
        Me.m_LinearizeIn13.Text = "1000 "
        Me.m_LinearizeIn13.UnitaIngegneristica = ""
        Me.m_LinearizeIn13.Value = 1000
        Me.m_LinearizeIn13.ValueSingle = 1000
        '
        'm_LinearizeOut13
        '
        Me.m_LinearizeOut13.Digit4or6 = 6
        Me.m_LinearizeOut13.DPScale = 5
        Me.m_LinearizeOut13.DPScaleMax = 5
        Me.m_LinearizeOut13.DPScaleMin = 5
        Me.m_LinearizeOut13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut13.Location = New System.Drawing.Point(484, 143)
        Me.m_LinearizeOut13.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut13.Max = 9999
        Me.m_LinearizeOut13.Min = -9999
        Me.m_LinearizeOut13.Name = "m_LinearizeOut13"
        Me.m_LinearizeOut13.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut13.StopRaiseEvent = False
        Me.m_LinearizeOut13.TabIndex = 29
        Me.m_LinearizeOut13.Text = "1000 "
        Me.m_LinearizeOut13.UnitaIngegneristica = ""
        Me.m_LinearizeOut13.Value = 1000
        Me.m_LinearizeOut13.ValueSingle = 1000
        '
        'm_LinearizeIn14
        '
        Me.m_LinearizeIn14.Digit4or6 = 6
        Me.m_LinearizeIn14.DPScale = 5
        Me.m_LinearizeIn14.DPScaleMax = 5
        Me.m_LinearizeIn14.DPScaleMin = 5
        Me.m_LinearizeIn14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn14.Location = New System.Drawing.Point(348, 169)
        Me.m_LinearizeIn14.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn14.Max = 9999
        Me.m_LinearizeIn14.Min = -9999
        Me.m_LinearizeIn14.Name = "m_LinearizeIn14"
        Me.m_LinearizeIn14.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn14.StopRaiseEvent = False
        Me.m_LinearizeIn14.TabIndex = 30
        Me.m_LinearizeIn14.Text = "1000 "
        Me.m_LinearizeIn14.UnitaIngegneristica = ""
        Me.m_LinearizeIn14.Value = 1000
        Me.m_LinearizeIn14.ValueSingle = 1000
        '
        'm_LinearizeOut14
        '
        Me.m_LinearizeOut14.Digit4or6 = 6
        Me.m_LinearizeOut14.DPScale = 5
        Me.m_LinearizeOut14.DPScaleMax = 5
        Me.m_LinearizeOut14.DPScaleMin = 5
        Me.m_LinearizeOut14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut14.Location = New System.Drawing.Point(484, 169)
        Me.m_LinearizeOut14.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut14.Max = 9999
        Me.m_LinearizeOut14.Min = -9999
        Me.m_LinearizeOut14.Name = "m_LinearizeOut14"
        Me.m_LinearizeOut14.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut14.StopRaiseEvent = False
        Me.m_LinearizeOut14.TabIndex = 31
        Me.m_LinearizeOut14.Text = "1000 "
        Me.m_LinearizeOut14.UnitaIngegneristica = ""
        Me.m_LinearizeOut14.Value = 1000
        Me.m_LinearizeOut14.ValueSingle = 1000
        '
        'm_LinearizeIn15
        '
        Me.m_LinearizeIn15.Digit4or6 = 6
        Me.m_LinearizeIn15.DPScale = 5
        Me.m_LinearizeIn15.DPScaleMax = 5
        Me.m_LinearizeIn15.DPScaleMin = 5
        Me.m_LinearizeIn15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn15.Location = New System.Drawing.Point(348, 194)
        Me.m_LinearizeIn15.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn15.Max = 9999
        Me.m_LinearizeIn15.Min = -9999
        Me.m_LinearizeIn15.Name = "m_LinearizeIn15"
        Me.m_LinearizeIn15.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn15.StopRaiseEvent = False
        Me.m_LinearizeIn15.TabIndex = 32
        Me.m_LinearizeIn15.Text = "1000 "
        Me.m_LinearizeIn15.UnitaIngegneristica = ""
        Me.m_LinearizeIn15.Value = 1000
        Me.m_LinearizeIn15.ValueSingle = 1000
        '
        'm_LinearizeOut15
        '
        Me.m_LinearizeOut15.Digit4or6 = 6
        Me.m_LinearizeOut15.DPScale = 5
        Me.m_LinearizeOut15.DPScaleMax = 5
        Me.m_LinearizeOut15.DPScaleMin = 5
        Me.m_LinearizeOut15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut15.Location = New System.Drawing.Point(484, 194)
        Me.m_LinearizeOut15.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut15.Max = 9999
        Me.m_LinearizeOut15.Min = -9999
        Me.m_LinearizeOut15.Name = "m_LinearizeOut15"
        Me.m_LinearizeOut15.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut15.StopRaiseEvent = False
        Me.m_LinearizeOut15.TabIndex = 33
        Me.m_LinearizeOut15.Text = "1000 "
        Me.m_LinearizeOut15.UnitaIngegneristica = ""
        Me.m_LinearizeOut15.Value = 1000
        Me.m_LinearizeOut15.ValueSingle = 1000
        '
        'm_LinearizeIn16
        '
        Me.m_LinearizeIn16.Digit4or6 = 6
        Me.m_LinearizeIn16.DPScale = 5
        Me.m_LinearizeIn16.DPScaleMax = 5
        Me.m_LinearizeIn16.DPScaleMin = 5
        Me.m_LinearizeIn16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeIn16.Location = New System.Drawing.Point(348, 220)
        Me.m_LinearizeIn16.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeIn16.Max = 9999
        Me.m_LinearizeIn16.Min = -9999
        Me.m_LinearizeIn16.Name = "m_LinearizeIn16"
        Me.m_LinearizeIn16.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeIn16.StopRaiseEvent = False
        Me.m_LinearizeIn16.TabIndex = 34
        Me.m_LinearizeIn16.Text = "1000 "
        Me.m_LinearizeIn16.UnitaIngegneristica = ""
        Me.m_LinearizeIn16.Value = 1000
        Me.m_LinearizeIn16.ValueSingle = 1000
        '
        'm_LinearizeOut16
        '
        Me.m_LinearizeOut16.Digit4or6 = 6
        Me.m_LinearizeOut16.DPScale = 5
        Me.m_LinearizeOut16.DPScaleMax = 5
        Me.m_LinearizeOut16.DPScaleMin = 5
        Me.m_LinearizeOut16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LinearizeOut16.Location = New System.Drawing.Point(484, 220)
        Me.m_LinearizeOut16.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_LinearizeOut16.Max = 9999
        Me.m_LinearizeOut16.Min = -9999
        Me.m_LinearizeOut16.Name = "m_LinearizeOut16"
        Me.m_LinearizeOut16.Size = New System.Drawing.Size(113, 23)
        Me.m_LinearizeOut16.StopRaiseEvent = False
        Me.m_LinearizeOut16.TabIndex = 35
        Me.m_LinearizeOut16.Text = "1000 "
        Me.m_LinearizeOut16.UnitaIngegneristica = ""
        Me.m_LinearizeOut16.Value = 1000
        Me.m_LinearizeOut16.ValueSingle = 1000
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(89, 107)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(184, 17)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "???Numero di spezzate:"
        '
        'cmbNumSpezzate
        '
        Me.cmbNumSpezzate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNumSpezzate.FormattingEnabled = True
        Me.cmbNumSpezzate.Location = New System.Drawing.Point(312, 97)
        Me.cmbNumSpezzate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbNumSpezzate.Name = "cmbNumSpezzate"
        Me.cmbNumSpezzate.Size = New System.Drawing.Size(87, 24)
        Me.cmbNumSpezzate.TabIndex = 2
        '
        'FWLinearize
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(811, 441)
        Me.Controls.Add(Me.cmbNumSpezzate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.frmLinearize)
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Name = "FWLinearize"
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.frmLinearize, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.cmbNumSpezzate, 0)
        Me.frmLinearize.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents frmLinearize As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents m_LinearizeOut1 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn1 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeOut16 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn16 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeOut15 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn15 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeOut14 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn14 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeOut13 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn13 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeOut12 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn12 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeOut11 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn11 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeOut10 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn10 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents m_LinearizeOut9 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn9 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeOut8 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn8 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeOut7 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn7 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeOut6 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn6 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeOut5 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn5 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeOut4 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn4 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeOut3 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn3 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeOut2 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_LinearizeIn2 As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbNumSpezzate As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
