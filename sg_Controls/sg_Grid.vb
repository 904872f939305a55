' The program's grid: C1FlexGrid with settings the designers hold.
Public Class sg_Grid
    Inherits C1.Win.C1FlexGrid.C1FlexGrid

    Public Property aaColNotNull As String
    Public Property aaCopy As Boolean
    Public Property aaPaste As Boolean
End Class
