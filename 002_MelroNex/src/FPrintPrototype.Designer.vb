<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FPrintPrototype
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.panHeaderDoc = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblValoreParametro = New System.Windows.Forms.Label
        Me.lblTitoloColonna = New System.Windows.Forms.Label
        Me.lblTitoloTabella = New System.Windows.Forms.Label
        Me.lblNomeParametro = New System.Windows.Forms.Label
        Me.panHeaderDoc.SuspendLayout()
        Me.SuspendLayout()
        '
        'panHeaderDoc
        '
        Me.panHeaderDoc.BackColor = System.Drawing.Color.White
        Me.panHeaderDoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panHeaderDoc.Controls.Add(Me.Label1)
        Me.panHeaderDoc.Controls.Add(Me.Label4)
        Me.panHeaderDoc.Controls.Add(Me.Label3)
        Me.panHeaderDoc.Controls.Add(Me.Label2)
        Me.panHeaderDoc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panHeaderDoc.Location = New System.Drawing.Point(11, 12)
        Me.panHeaderDoc.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.panHeaderDoc.Name = "panHeaderDoc"
        Me.panHeaderDoc.Size = New System.Drawing.Size(708, 88)
        Me.panHeaderDoc.TabIndex = 3
        Me.panHeaderDoc.Tag = "1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(216, 43)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(470, 25)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "______________________________________________"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 43)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 25)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(216, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(470, 25)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "______________________________________________"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 11)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Módelo del instrumento:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValoreParametro
        '
        Me.lblValoreParametro.BackColor = System.Drawing.Color.White
        Me.lblValoreParametro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValoreParametro.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValoreParametro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValoreParametro.Location = New System.Drawing.Point(415, 180)
        Me.lblValoreParametro.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblValoreParametro.Name = "lblValoreParametro"
        Me.lblValoreParametro.Size = New System.Drawing.Size(270, 36)
        Me.lblValoreParametro.TabIndex = 8
        Me.lblValoreParametro.Text = "Label10"
        Me.lblValoreParametro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTitoloColonna
        '
        Me.lblTitoloColonna.BackColor = System.Drawing.Color.White
        Me.lblTitoloColonna.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitoloColonna.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitoloColonna.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitoloColonna.Location = New System.Drawing.Point(30, 142)
        Me.lblTitoloColonna.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTitoloColonna.Name = "lblTitoloColonna"
        Me.lblTitoloColonna.Size = New System.Drawing.Size(270, 28)
        Me.lblTitoloColonna.TabIndex = 7
        Me.lblTitoloColonna.Text = "Label9"
        Me.lblTitoloColonna.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitoloTabella
        '
        Me.lblTitoloTabella.BackColor = System.Drawing.Color.White
        Me.lblTitoloTabella.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitoloTabella.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitoloTabella.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitoloTabella.Location = New System.Drawing.Point(30, 112)
        Me.lblTitoloTabella.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTitoloTabella.Name = "lblTitoloTabella"
        Me.lblTitoloTabella.Size = New System.Drawing.Size(655, 24)
        Me.lblTitoloTabella.TabIndex = 6
        Me.lblTitoloTabella.Tag = "Multicolumns=2;DataProgress=Vertical"
        Me.lblTitoloTabella.Text = "lblTitoloTabella"
        Me.lblTitoloTabella.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNomeParametro
        '
        Me.lblNomeParametro.BackColor = System.Drawing.Color.White
        Me.lblNomeParametro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNomeParametro.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeParametro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeParametro.Location = New System.Drawing.Point(30, 184)
        Me.lblNomeParametro.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNomeParametro.Name = "lblNomeParametro"
        Me.lblNomeParametro.Size = New System.Drawing.Size(270, 36)
        Me.lblNomeParametro.TabIndex = 9
        Me.lblNomeParametro.Text = "Label10 Label10 Label10 Label10 Label10 Label10 Label10 Label10 Label10 Label10 L" & _
            "abel10 "
        Me.lblNomeParametro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FPrintPrototype
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        ' Mono: its default font measures larger, so scaling by font would widen the table past the
        ' paper; the prototype keeps its designed size (hundredths of an inch on the page).
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(755, 229)
        Me.Controls.Add(Me.lblNomeParametro)
        Me.Controls.Add(Me.lblValoreParametro)
        Me.Controls.Add(Me.lblTitoloColonna)
        Me.Controls.Add(Me.lblTitoloTabella)
        Me.Controls.Add(Me.panHeaderDoc)
        Me.Name = "FPrintPrototype"
        Me.Text = "FPrintPrototype"
        Me.panHeaderDoc.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panHeaderDoc As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblValoreParametro As System.Windows.Forms.Label
    Friend WithEvents lblTitoloColonna As System.Windows.Forms.Label
    Friend WithEvents lblTitoloTabella As System.Windows.Forms.Label
    Friend WithEvents lblNomeParametro As System.Windows.Forms.Label
End Class
