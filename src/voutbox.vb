''' <summary>
''' Empty class; it declares the voutbox type with no members.
''' </summary>
Public Class voutbox

End Class
