Namespace PRIMA
Module Main
	''' <summary>
	''' Empty body: if this is the startup object, the program exits immediately.
	''' </summary>
	Sub main()
    End Sub
End Module
End Namespace
