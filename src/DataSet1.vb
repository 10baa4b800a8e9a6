''' <summary>
''' The data set the reports are filled from: each Fill adds the table it names.
''' </summary>
Public Class DataSet1
    Inherits DataSet
End Class
