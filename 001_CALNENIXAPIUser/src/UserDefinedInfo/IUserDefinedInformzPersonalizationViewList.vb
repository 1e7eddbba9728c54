' Narrows a collection to IUserDefinedInformzPersonalizationView and adds a Fill that takes a
' String master customer id and an Integer subcustomer id.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo
    Public Interface IUserDefinedInformzPersonalizationViewList
        Inherits IBusinessObjectCollection

#Region " User-Defined Code "
#End Region


        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedInformzPersonalizationView


        Function CreateNew() As IUserDefinedInformzPersonalizationView

        Function AddNew() As IUserDefinedInformzPersonalizationView

        Function Add(ByVal Item As IUserDefinedInformzPersonalizationView) As Integer
        Sub Remove(ByVal Item As IUserDefinedInformzPersonalizationView)
        ''' <summary>
        ''' Both arguments have the same types as the view's MasterCustomerId and SubcustomerId
        ''' properties.
        ''' </summary>
        Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer)


    End Interface
End Namespace
