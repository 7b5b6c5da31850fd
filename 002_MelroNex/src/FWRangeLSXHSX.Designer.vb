<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWRangeLSXHSX
    Inherits FWizardBase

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
        Me.frmDigitalInFunction = New System.Windows.Forms.GroupBox()
        Me.optLSXHSXDigInFunction000 = New System.Windows.Forms.RadioButton()
        Me.optLSXHSXDigInFunction001 = New System.Windows.Forms.RadioButton()
        Me.optLSXHSXDigInFunction002 = New System.Windows.Forms.RadioButton()
        Me.frmRangeHSX = New System.Windows.Forms.GroupBox()
        Me.optRangeHSX000 = New System.Windows.Forms.RadioButton()
        Me.optRangeHSX001 = New System.Windows.Forms.RadioButton()
        Me.optRangeHSX002 = New System.Windows.Forms.RadioButton()
        Me.optRangeHSX003 = New System.Windows.Forms.RadioButton()
        Me.optRangeHSX004 = New System.Windows.Forms.RadioButton()
        Me.optRangeHSX005 = New System.Windows.Forms.RadioButton()
        Me.frmRangeLSXLSE = New System.Windows.Forms.GroupBox()
        Me.optRangeLSXLSE000 = New System.Windows.Forms.RadioButton()
        Me.optRangeLSXLSE001 = New System.Windows.Forms.RadioButton()
        Me.optRangeLSXLSE002 = New System.Windows.Forms.RadioButton()
        Me.optRangeLSXLSE003 = New System.Windows.Forms.RadioButton()
        Me.optRangeLSXLSE004 = New System.Windows.Forms.RadioButton()
        Me.optRangeLSXLSE005 = New System.Windows.Forms.RadioButton()
        Me.frmIntegrationTime = New System.Windows.Forms.GroupBox()
        Me.m_IntTime = New MelroNex.FensaVik4or6DigitBox()
        Me.optIntegrationTime000 = New System.Windows.Forms.RadioButton()
        Me.optIntegrationTime001 = New System.Windows.Forms.RadioButton()
        Me.frmMeasureType = New System.Windows.Forms.GroupBox()
        Me.optMeasureType000 = New System.Windows.Forms.RadioButton()
        Me.optMeasureType001 = New System.Windows.Forms.RadioButton()
        Me.frmDigitalInFunction.SuspendLayout()
        Me.frmRangeHSX.SuspendLayout()
        Me.frmRangeLSXLSE.SuspendLayout()
        Me.frmIntegrationTime.SuspendLayout()
        Me.frmMeasureType.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.TabIndex = 0
        '
        'frmDigitalInFunction
        '
        Me.frmDigitalInFunction.Controls.Add(Me.optLSXHSXDigInFunction000)
        Me.frmDigitalInFunction.Controls.Add(Me.optLSXHSXDigInFunction001)
        Me.frmDigitalInFunction.Controls.Add(Me.optLSXHSXDigInFunction002)
        Me.frmDigitalInFunction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDigitalInFunction.Location = New System.Drawing.Point(376, 162)
        Me.frmDigitalInFunction.Name = "frmDigitalInFunction"
        Me.frmDigitalInFunction.Size = New System.Drawing.Size(210, 85)
        Me.frmDigitalInFunction.TabIndex = 6
        Me.frmDigitalInFunction.TabStop = False
        Me.frmDigitalInFunction.Text = "???DigitalInFunction"
        '
        'optLSXHSXDigInFunction000
        '
        Me.optLSXHSXDigInFunction000.AutoSize = True
        Me.optLSXHSXDigInFunction000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLSXHSXDigInFunction000.Location = New System.Drawing.Point(10, 18)
        Me.optLSXHSXDigInFunction000.Name = "optLSXHSXDigInFunction000"
        Me.optLSXHSXDigInFunction000.Size = New System.Drawing.Size(85, 17)
        Me.optLSXHSXDigInFunction000.TabIndex = 0
        Me.optLSXHSXDigInFunction000.TabStop = True
        Me.optLSXHSXDigInFunction000.Text = "???Nessuno"
        Me.optLSXHSXDigInFunction000.UseVisualStyleBackColor = True
        '
        'optLSXHSXDigInFunction001
        '
        Me.optLSXHSXDigInFunction001.AutoSize = True
        Me.optLSXHSXDigInFunction001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLSXHSXDigInFunction001.Location = New System.Drawing.Point(10, 38)
        Me.optLSXHSXDigInFunction001.Name = "optLSXHSXDigInFunction001"
        Me.optLSXHSXDigInFunction001.Size = New System.Drawing.Size(57, 17)
        Me.optLSXHSXDigInFunction001.TabIndex = 1
        Me.optLSXHSXDigInFunction001.TabStop = True
        Me.optLSXHSXDigInFunction001.Text = "???SX"
        Me.optLSXHSXDigInFunction001.UseVisualStyleBackColor = True
        '
        'optLSXHSXDigInFunction002
        '
        Me.optLSXHSXDigInFunction002.AutoSize = True
        Me.optLSXHSXDigInFunction002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLSXHSXDigInFunction002.Location = New System.Drawing.Point(10, 58)
        Me.optLSXHSXDigInFunction002.Name = "optLSXHSXDigInFunction002"
        Me.optLSXHSXDigInFunction002.Size = New System.Drawing.Size(162, 17)
        Me.optLSXHSXDigInFunction002.TabIndex = 2
        Me.optLSXHSXDigInFunction002.TabStop = True
        Me.optLSXHSXDigInFunction002.Text = "???Reset allarmi con ritenuta"
        Me.optLSXHSXDigInFunction002.UseVisualStyleBackColor = True
        '
        'frmRangeHSX
        '
        Me.frmRangeHSX.Controls.Add(Me.optRangeHSX000)
        Me.frmRangeHSX.Controls.Add(Me.optRangeHSX001)
        Me.frmRangeHSX.Controls.Add(Me.optRangeHSX002)
        Me.frmRangeHSX.Controls.Add(Me.optRangeHSX003)
        Me.frmRangeHSX.Controls.Add(Me.optRangeHSX004)
        Me.frmRangeHSX.Controls.Add(Me.optRangeHSX005)
        Me.frmRangeHSX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmRangeHSX.Location = New System.Drawing.Point(199, 162)
        Me.frmRangeHSX.Name = "frmRangeHSX"
        Me.frmRangeHSX.Size = New System.Drawing.Size(159, 147)
        Me.frmRangeHSX.TabIndex = 5
        Me.frmRangeHSX.TabStop = False
        Me.frmRangeHSX.Text = "???RangeHSX"
        '
        'optRangeHSX000
        '
        Me.optRangeHSX000.AutoSize = True
        Me.optRangeHSX000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeHSX000.Location = New System.Drawing.Point(10, 18)
        Me.optRangeHSX000.Name = "optRangeHSX000"
        Me.optRangeHSX000.Size = New System.Drawing.Size(85, 17)
        Me.optRangeHSX000.TabIndex = 0
        Me.optRangeHSX000.TabStop = True
        Me.optRangeHSX000.Text = "???Nessuno"
        Me.optRangeHSX000.UseVisualStyleBackColor = True
        '
        'optRangeHSX001
        '
        Me.optRangeHSX001.AutoSize = True
        Me.optRangeHSX001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeHSX001.Location = New System.Drawing.Point(10, 38)
        Me.optRangeHSX001.Name = "optRangeHSX001"
        Me.optRangeHSX001.Size = New System.Drawing.Size(57, 17)
        Me.optRangeHSX001.TabIndex = 1
        Me.optRangeHSX001.TabStop = True
        Me.optRangeHSX001.Text = "???SX"
        Me.optRangeHSX001.UseVisualStyleBackColor = True
        '
        'optRangeHSX002
        '
        Me.optRangeHSX002.AutoSize = True
        Me.optRangeHSX002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeHSX002.Location = New System.Drawing.Point(10, 58)
        Me.optRangeHSX002.Name = "optRangeHSX002"
        Me.optRangeHSX002.Size = New System.Drawing.Size(57, 17)
        Me.optRangeHSX002.TabIndex = 2
        Me.optRangeHSX002.TabStop = True
        Me.optRangeHSX002.Text = "???SY"
        Me.optRangeHSX002.UseVisualStyleBackColor = True
        '
        'optRangeHSX003
        '
        Me.optRangeHSX003.AutoSize = True
        Me.optRangeHSX003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeHSX003.Location = New System.Drawing.Point(10, 78)
        Me.optRangeHSX003.Name = "optRangeHSX003"
        Me.optRangeHSX003.Size = New System.Drawing.Size(57, 17)
        Me.optRangeHSX003.TabIndex = 3
        Me.optRangeHSX003.TabStop = True
        Me.optRangeHSX003.Text = "???AV"
        Me.optRangeHSX003.UseVisualStyleBackColor = True
        '
        'optRangeHSX004
        '
        Me.optRangeHSX004.AutoSize = True
        Me.optRangeHSX004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeHSX004.Location = New System.Drawing.Point(10, 98)
        Me.optRangeHSX004.Name = "optRangeHSX004"
        Me.optRangeHSX004.Size = New System.Drawing.Size(57, 17)
        Me.optRangeHSX004.TabIndex = 4
        Me.optRangeHSX004.TabStop = True
        Me.optRangeHSX004.Text = "???SY"
        Me.optRangeHSX004.UseVisualStyleBackColor = True
        '
        'optRangeHSX005
        '
        Me.optRangeHSX005.AutoSize = True
        Me.optRangeHSX005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeHSX005.Location = New System.Drawing.Point(10, 118)
        Me.optRangeHSX005.Name = "optRangeHSX005"
        Me.optRangeHSX005.Size = New System.Drawing.Size(57, 17)
        Me.optRangeHSX005.TabIndex = 5
        Me.optRangeHSX005.TabStop = True
        Me.optRangeHSX005.Text = "???AV"
        Me.optRangeHSX005.UseVisualStyleBackColor = True
        '
        'frmRangeLSXLSE
        '
        Me.frmRangeLSXLSE.Controls.Add(Me.optRangeLSXLSE000)
        Me.frmRangeLSXLSE.Controls.Add(Me.optRangeLSXLSE001)
        Me.frmRangeLSXLSE.Controls.Add(Me.optRangeLSXLSE002)
        Me.frmRangeLSXLSE.Controls.Add(Me.optRangeLSXLSE003)
        Me.frmRangeLSXLSE.Controls.Add(Me.optRangeLSXLSE004)
        Me.frmRangeLSXLSE.Controls.Add(Me.optRangeLSXLSE005)
        Me.frmRangeLSXLSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmRangeLSXLSE.Location = New System.Drawing.Point(22, 160)
        Me.frmRangeLSXLSE.Name = "frmRangeLSXLSE"
        Me.frmRangeLSXLSE.Size = New System.Drawing.Size(159, 147)
        Me.frmRangeLSXLSE.TabIndex = 4
        Me.frmRangeLSXLSE.TabStop = False
        Me.frmRangeLSXLSE.Text = "???RangeLSXLSE"
        '
        'optRangeLSXLSE000
        '
        Me.optRangeLSXLSE000.AutoSize = True
        Me.optRangeLSXLSE000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeLSXLSE000.Location = New System.Drawing.Point(10, 18)
        Me.optRangeLSXLSE000.Name = "optRangeLSXLSE000"
        Me.optRangeLSXLSE000.Size = New System.Drawing.Size(85, 17)
        Me.optRangeLSXLSE000.TabIndex = 0
        Me.optRangeLSXLSE000.TabStop = True
        Me.optRangeLSXLSE000.Text = "???Nessuno"
        Me.optRangeLSXLSE000.UseVisualStyleBackColor = True
        '
        'optRangeLSXLSE001
        '
        Me.optRangeLSXLSE001.AutoSize = True
        Me.optRangeLSXLSE001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeLSXLSE001.Location = New System.Drawing.Point(10, 38)
        Me.optRangeLSXLSE001.Name = "optRangeLSXLSE001"
        Me.optRangeLSXLSE001.Size = New System.Drawing.Size(57, 17)
        Me.optRangeLSXLSE001.TabIndex = 1
        Me.optRangeLSXLSE001.TabStop = True
        Me.optRangeLSXLSE001.Text = "???SX"
        Me.optRangeLSXLSE001.UseVisualStyleBackColor = True
        '
        'optRangeLSXLSE002
        '
        Me.optRangeLSXLSE002.AutoSize = True
        Me.optRangeLSXLSE002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeLSXLSE002.Location = New System.Drawing.Point(10, 58)
        Me.optRangeLSXLSE002.Name = "optRangeLSXLSE002"
        Me.optRangeLSXLSE002.Size = New System.Drawing.Size(57, 17)
        Me.optRangeLSXLSE002.TabIndex = 2
        Me.optRangeLSXLSE002.TabStop = True
        Me.optRangeLSXLSE002.Text = "???SY"
        Me.optRangeLSXLSE002.UseVisualStyleBackColor = True
        '
        'optRangeLSXLSE003
        '
        Me.optRangeLSXLSE003.AutoSize = True
        Me.optRangeLSXLSE003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeLSXLSE003.Location = New System.Drawing.Point(10, 78)
        Me.optRangeLSXLSE003.Name = "optRangeLSXLSE003"
        Me.optRangeLSXLSE003.Size = New System.Drawing.Size(57, 17)
        Me.optRangeLSXLSE003.TabIndex = 3
        Me.optRangeLSXLSE003.TabStop = True
        Me.optRangeLSXLSE003.Text = "???AV"
        Me.optRangeLSXLSE003.UseVisualStyleBackColor = True
        '
        'optRangeLSXLSE004
        '
        Me.optRangeLSXLSE004.AutoSize = True
        Me.optRangeLSXLSE004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeLSXLSE004.Location = New System.Drawing.Point(10, 98)
        Me.optRangeLSXLSE004.Name = "optRangeLSXLSE004"
        Me.optRangeLSXLSE004.Size = New System.Drawing.Size(57, 17)
        Me.optRangeLSXLSE004.TabIndex = 4
        Me.optRangeLSXLSE004.TabStop = True
        Me.optRangeLSXLSE004.Text = "???SY"
        Me.optRangeLSXLSE004.UseVisualStyleBackColor = True
        '
        'optRangeLSXLSE005
        '
        Me.optRangeLSXLSE005.AutoSize = True
        Me.optRangeLSXLSE005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeLSXLSE005.Location = New System.Drawing.Point(10, 118)
        Me.optRangeLSXLSE005.Name = "optRangeLSXLSE005"
        Me.optRangeLSXLSE005.Size = New System.Drawing.Size(57, 17)
        Me.optRangeLSXLSE005.TabIndex = 5
        Me.optRangeLSXLSE005.TabStop = True
        Me.optRangeLSXLSE005.Text = "???AV"
        Me.optRangeLSXLSE005.UseVisualStyleBackColor = True
        '
        'frmIntegrationTime
        '
        Me.frmIntegrationTime.Controls.Add(Me.m_IntTime)
        Me.frmIntegrationTime.Controls.Add(Me.optIntegrationTime000)
        Me.frmIntegrationTime.Controls.Add(Me.optIntegrationTime001)
        Me.frmIntegrationTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmIntegrationTime.Location = New System.Drawing.Point(323, 67)
        Me.frmIntegrationTime.Name = "frmIntegrationTime"
        Me.frmIntegrationTime.Size = New System.Drawing.Size(264, 82)
        Me.frmIntegrationTime.TabIndex = 3
        Me.frmIntegrationTime.TabStop = False
        Me.frmIntegrationTime.Text = "???Integration time"
        '
        'm_IntTime
        '
        Me.m_IntTime.Digit4or6 = 4
        Me.m_IntTime.DPScale = 4
        Me.m_IntTime.DPScaleMax = 4
        Me.m_IntTime.DPScaleMin = 4
        Me.m_IntTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_IntTime.Location = New System.Drawing.Point(167, 48)
        Me.m_IntTime.Max = 9999
        Me.m_IntTime.Min = 1000
        Me.m_IntTime.Name = "m_IntTime"
        Me.m_IntTime.Size = New System.Drawing.Size(78, 20)
        Me.m_IntTime.StopRaiseEvent = False
        Me.m_IntTime.TabIndex = 2
        Me.m_IntTime.Text = "100,0 mSec."
        Me.m_IntTime.UnitaIngegneristica = "mSec."
        Me.m_IntTime.Value = 1000
        Me.m_IntTime.ValueSingle = 100.0!
        '
        'optIntegrationTime000
        '
        Me.optIntegrationTime000.AutoSize = True
        Me.optIntegrationTime000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIntegrationTime000.Location = New System.Drawing.Point(10, 24)
        Me.optIntegrationTime000.Name = "optIntegrationTime000"
        Me.optIntegrationTime000.Size = New System.Drawing.Size(96, 17)
        Me.optIntegrationTime000.TabIndex = 0
        Me.optIntegrationTime000.TabStop = True
        Me.optIntegrationTime000.Text = "???Automatico"
        Me.optIntegrationTime000.UseVisualStyleBackColor = True
        '
        'optIntegrationTime001
        '
        Me.optIntegrationTime001.AutoSize = True
        Me.optIntegrationTime001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIntegrationTime001.Location = New System.Drawing.Point(10, 51)
        Me.optIntegrationTime001.Name = "optIntegrationTime001"
        Me.optIntegrationTime001.Size = New System.Drawing.Size(84, 17)
        Me.optIntegrationTime001.TabIndex = 1
        Me.optIntegrationTime001.TabStop = True
        Me.optIntegrationTime001.Text = "???Manuale"
        Me.optIntegrationTime001.UseVisualStyleBackColor = True
        '
        'frmMeasureType
        '
        Me.frmMeasureType.Controls.Add(Me.optMeasureType000)
        Me.frmMeasureType.Controls.Add(Me.optMeasureType001)
        Me.frmMeasureType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmMeasureType.Location = New System.Drawing.Point(22, 67)
        Me.frmMeasureType.Name = "frmMeasureType"
        Me.frmMeasureType.Size = New System.Drawing.Size(264, 82)
        Me.frmMeasureType.TabIndex = 1
        Me.frmMeasureType.TabStop = False
        Me.frmMeasureType.Text = "???MeasureType"
        '
        'optMeasureType000
        '
        Me.optMeasureType000.AutoSize = True
        Me.optMeasureType000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMeasureType000.Location = New System.Drawing.Point(10, 24)
        Me.optMeasureType000.Name = "optMeasureType000"
        Me.optMeasureType000.Size = New System.Drawing.Size(108, 17)
        Me.optMeasureType000.TabIndex = 0
        Me.optMeasureType000.TabStop = True
        Me.optMeasureType000.Text = "???Misura TRMS"
        Me.optMeasureType000.UseVisualStyleBackColor = True
        '
        'optMeasureType001
        '
        Me.optMeasureType001.AutoSize = True
        Me.optMeasureType001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMeasureType001.Location = New System.Drawing.Point(10, 51)
        Me.optMeasureType001.Name = "optMeasureType001"
        Me.optMeasureType001.Size = New System.Drawing.Size(91, 17)
        Me.optMeasureType001.TabIndex = 1
        Me.optMeasureType001.TabStop = True
        Me.optMeasureType001.Text = "???Misura CC"
        Me.optMeasureType001.UseVisualStyleBackColor = True
        '
        'FWRangeLSXHSX
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(608, 358)
        Me.Controls.Add(Me.frmDigitalInFunction)
        Me.Controls.Add(Me.frmRangeHSX)
        Me.Controls.Add(Me.frmRangeLSXLSE)
        Me.Controls.Add(Me.frmIntegrationTime)
        Me.Controls.Add(Me.frmMeasureType)
        Me.Name = "FWRangeLSXHSX"
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.frmMeasureType, 0)
        Me.Controls.SetChildIndex(Me.frmIntegrationTime, 0)
        Me.Controls.SetChildIndex(Me.frmRangeLSXLSE, 0)
        Me.Controls.SetChildIndex(Me.frmRangeHSX, 0)
        Me.Controls.SetChildIndex(Me.frmDigitalInFunction, 0)
        Me.frmDigitalInFunction.ResumeLayout(False)
        Me.frmDigitalInFunction.PerformLayout()
        Me.frmRangeHSX.ResumeLayout(False)
        Me.frmRangeHSX.PerformLayout()
        Me.frmRangeLSXLSE.ResumeLayout(False)
        Me.frmRangeLSXLSE.PerformLayout()
        Me.frmIntegrationTime.ResumeLayout(False)
        Me.frmIntegrationTime.PerformLayout()
        Me.frmMeasureType.ResumeLayout(False)
        Me.frmMeasureType.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmDigitalInFunction As System.Windows.Forms.GroupBox
    Friend WithEvents optLSXHSXDigInFunction000 As System.Windows.Forms.RadioButton
    Friend WithEvents optLSXHSXDigInFunction001 As System.Windows.Forms.RadioButton
    Friend WithEvents frmRangeHSX As System.Windows.Forms.GroupBox
    Friend WithEvents optRangeHSX004 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeHSX005 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeHSX000 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeHSX001 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeHSX002 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeHSX003 As System.Windows.Forms.RadioButton
    Friend WithEvents frmRangeLSXLSE As System.Windows.Forms.GroupBox
    Friend WithEvents optRangeLSXLSE004 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeLSXLSE005 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeLSXLSE000 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeLSXLSE001 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeLSXLSE002 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeLSXLSE003 As System.Windows.Forms.RadioButton
    Friend WithEvents frmIntegrationTime As System.Windows.Forms.GroupBox
    Friend WithEvents optIntegrationTime000 As System.Windows.Forms.RadioButton
    Friend WithEvents optIntegrationTime001 As System.Windows.Forms.RadioButton
    Friend WithEvents frmMeasureType As System.Windows.Forms.GroupBox
    Friend WithEvents optMeasureType000 As System.Windows.Forms.RadioButton
    Friend WithEvents optMeasureType001 As System.Windows.Forms.RadioButton
    Friend WithEvents optLSXHSXDigInFunction002 As System.Windows.Forms.RadioButton
    Friend WithEvents m_IntTime As MelroNex.FensaVik4or6DigitBox
End Class
