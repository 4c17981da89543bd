' Controls shared between a child and the program that opens it; the forms take it as an
' optional argument of Init and leave it unused.
Public Class CLE__EVNT
End Class
