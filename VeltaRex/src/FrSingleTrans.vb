''' <summary>
''' Declares the class; its body in this file is empty.
''' </summary>
Public Class FrSingleTrans

End Class
