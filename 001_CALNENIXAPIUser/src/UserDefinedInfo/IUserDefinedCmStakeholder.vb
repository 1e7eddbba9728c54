Namespace UserDefinedInfo

  ''' <summary>
  ''' Defines the properties of a stakeholder of a change management change.
  ''' </summary>
  Public Interface IUserDefinedCmStakeholder
    Inherits CALNENIX.API.Core.IBusinessObject

    ''' <summary>
    ''' ChangeId and Stakeholder are the Fill arguments. A stakeholder is named by a String rather
    ''' than a numeric ID, and that text is what Fill selects on.
    ''' </summary>
    Property ChangeId() As Long
    Property Stakeholder() As String
    ''' <summary>
    ''' StakeholderType comes both as a code object and as text in StakeholderTypeString, so
    ''' implementers expose the type in two forms.
    ''' </summary>
    Property StakeholderType() As CALNENIX.API.Core.ICode
    Property StakeholderTypeString() As String
    Property Notes() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long

  End Interface


  ''' <summary>
  ''' Defines the collection of IStakeholders objects. The user can select, add, and remove individual IStakeholders objects.
  ''' </summary>
  Public Interface IUserDefinedCmStakeholders
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an IStakeholders object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for IStakeholders object that is returned.</param>
    ''' <value>IStakeholders</value>
    ''' <returns>IStakeholders at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCmStakeholder
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new IStakeholders object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created IStakeholders object.</returns>
    Function CreateNew() As IUserDefinedCmStakeholder

    ''' <summary>
    ''' Creates a new IStakeholders object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added IStakeholders object.</returns>
    Function AddNew() As IUserDefinedCmStakeholder

    ''' <summary>
    ''' Adds IStakeholders object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added IStakeholders</returns>
    Function Add(ByVal Item As IUserDefinedCmStakeholder) As Integer

    ''' <summary>
    ''' Removes IStakeholders object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCmStakeholder)

    ''' <summary>
    ''' Retrieves the initial collection of IStakeholders
    ''' </summary>
    Sub Fill(ByVal ChangeId As Long, _
         ByVal Stakeholder As String)

#End Region

  End Interface
End Namespace
