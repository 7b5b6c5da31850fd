''' <summary>
''' Progress callbacks: the first gives the step range and main message, the second reports the
''' current step.
''' </summary>
Public Delegate Sub OperationTotalStepCallBack(ByVal StartStep As Integer, ByVal EndStep As Integer, ByVal MainMsg As String)
Public Delegate Sub OperationCurrentStepCallBack(ByVal CurrentStep As Integer, ByVal StepMsg As String)
