''' <summary>
''' The HBCU300 controller: the same code base as LANNENIX (008_LANNENIX, which also builds this
''' folder's Define_HBCU300.vb), offered by the main program under the HBCU300 name.
''' </summary>
Public Class HBCU300
    Inherits LANNENIX.LANNENIX

    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        MyBase.New(_Name, ifSetContrName)
    End Sub
End Class
