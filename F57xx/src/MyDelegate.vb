''' <summary>
''' Parameterless callback, used to run a form method on the UI thread through Invoke.
''' </summary>
Public Delegate Sub MyDelegate()
