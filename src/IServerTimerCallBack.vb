''' <summary>
''' Callback contract with a single parameterless Tick method that a timer source calls on
''' implementers.
''' </summary>
Public Interface IServerTimerCallBack

    Sub Tick()

End Interface
