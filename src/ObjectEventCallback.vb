''' <summary>
''' Same shape as a standard event handler: sender, then event arguments.
''' </summary>
Public Delegate Sub ObjectEventCallback(ByVal p0 As Object, ByVal p1 As System.EventArgs)
