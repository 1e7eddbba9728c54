' Start of the CDQP server: to come.
Module Program
    Sub Main()
    End Sub
End Module
