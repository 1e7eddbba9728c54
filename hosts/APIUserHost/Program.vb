' Start of the API user layer: to come.
Module Program
    Sub Main()
    End Sub
End Module
