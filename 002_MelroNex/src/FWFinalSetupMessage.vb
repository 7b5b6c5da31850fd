''' <summary>
''' Closing wizard page whose title depends on the Action set before loading: NewEditConfig shows
''' the end-of-setup message caption, and any other action shows the end-of-communication caption.
''' On load it also displays an image from the project resources. When no action is set, it defaults
''' to ViewVariable.
''' </summary>
Public Class FWFinalSetupMessage
    Inherits FWizardBase
    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    Private Sub FWFinalSetupMessage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_Action = EnumVarie.eAction.NewEditConfig Then
            lblTitle.Text = ResourcesString("tmCaptionEndSetupMessage")
        Else
            lblTitle.Text = ResourcesString("tmCaptionEndSetupComunication")
        End If
        Dim bmp As System.Drawing.Bitmap = My.Resources.InstrImage
        pbInstr.Image = bmp
    End Sub

    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal Value As EnumVarie.eAction)
            m_Action = Value
        End Set
    End Property

End Class
