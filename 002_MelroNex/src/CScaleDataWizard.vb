' Extends the base data wizard with two display objects, reached through Scale and ScaleB. Both
' fields are Shared, so every instance returns the same two objects and sees the others' changes.
Imports MelroNex.CScaleMisuraDisplay
Public Class CScaleDataWizard
    Inherits MelroNex.CDataWizardBase

    Shared m_Scale As New CScaleMisuraDisplay()
    Shared m_ScaleB As New CScaleMisuraDisplay()
    Public Sub New(ByVal className As String)
        MyBase.New(className)
    End Sub
    Public ReadOnly Property Scale() As CScaleMisuraDisplay
        Get
            Return MelroNex.CScaleDataWizard.m_Scale
        End Get
    End Property
    Public ReadOnly Property ScaleB() As CScaleMisuraDisplay
        Get
            Return MelroNex.CScaleDataWizard.m_ScaleB
        End Get
    End Property


End Class
