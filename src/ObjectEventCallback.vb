''' <summary>
''' Defines a callback signature matching the standard sender-and-EventArgs event handler shape.
''' </summary>
Public Delegate Sub ObjectEventCallback(ByVal sender As Object, ByVal e As System.EventArgs)
