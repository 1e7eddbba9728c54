' Holds a typed collection of survey publish-date records on top of BusinessObjectCollection,
' mapped to the table USR_SURVEY_PUBLISH_DATE with a two-part key of survey code and year.
' InitializeClass resolves the concrete list and item types from their interfaces through
' [Global].App. InitializeSchema describes each column and two child product lists for the base
' class. Fill(SurveyCode, Year) narrows loading to one survey and year. New records come from
' CreateNew, which stamps AddedOn, and AddNew appends such a record and returns it.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations


Namespace UserDefinedInfo
''' <inheritdoc cref="IUserDefinedSurveyPublishDates"/>
''' <exclude/>
<Serializable()>
Public Class UserDefinedSurveyPublishDates
	Inherits BusinessObjectCollection
	Implements IUserDefinedSurveyPublishDates
    

#Region " Class Constructors "

	''' <summary>
	''' 	Creates a new instance of a given business object collection.
	''' </summary>
Public Sub New()

		MyBase.New()


	End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

        MyBase.New(OrgId, OrgUnitId)

    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)

        MyBase.New(Name, ParentObject)

    End Sub


    ''' <summary>
    ''' The constructor passes the serialization info and context straight to the base. It has the
    ''' signature .NET uses to rebuild an object when the type implements ISerializable, so the
    ''' base's own fields are restored there.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

        MyBase.New(info, context)

    End Sub

#End Region

#Region " Class Initialization "

	''' <summary>
	''' 	Initializes the business object class.
    ''' </summary>
	Protected Overrides Sub InitializeClass()

		' A name already supplied, for example by the (Name, ParentObject) constructor, is kept.
		' The default name is used only when Name is empty.
		If Name.Length = 0 Then Name = "UserDefinedSurveyPublishDates"
		CALNENIXNamespace = Enumerations.NamespaceEnum.User_UserDefinedInfo
		_ListInterface = GetType(IUserDefinedSurveyPublishDates)
		' The concrete collection and item classes are looked up from their interfaces at run
		' time, so this class never names its concrete item class. BaseCreateNew and the shared
		' PropertyDescriptors depend on that lookup finding a type.
		_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
		_ItemInterface = GetType(IUserDefinedSurveyPublishDate)
		_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

        
    End Sub

#End Region

#Region " Collection Stuff "

	''' <summary>
	''' Exposes a specific item from the collection.
	''' </summary>
Public Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyPublishDate Implements IUserDefinedSurveyPublishDates.Item
        Get
            ' An index outside 0 to Count - 1 returns Nothing rather than throwing. For example,
            ' with 3 items, indexes 3 and -1 both return Nothing. `And` evaluates both
            ' comparisons, which has no side effect here.
            If nIndex >= 0 And nIndex < Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedSurveyPublishDate)
			Else
				Return Nothing
			End If
		End Get
	End Property

    ''' <summary>
    ''' This overload selects the rows for one survey and year. It rebuilds Filter on the two key
    ''' columns and then runs the inherited parameterless Fill, which works from that Filter.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal SurveyCode As String, ByVal Year As String) Implements IUserDefinedSurveyPublishDates.Fill

        ' The filter is cleared first so criteria left over from an earlier Fill call are not
        ' combined with the new survey code and year.
        Filter.Reset()
        Filter.Add("SurveyCode", SurveyCode)
        Filter.Add("Year", Year)
        Fill()

    End Sub
	 
	''' <summary>
	''' Adds an item to the collection.
	''' </summary>
	''' <param name="Item">The data to be added to the collection.</param>
Public Overridable Function Add(ByVal Item As IUserDefinedSurveyPublishDate) As Integer Implements IUserDefinedSurveyPublishDates.Add

        MyBase.Add(Item)
		' The returned index is Count - 1, which relies on MyBase.Add appending at the end. For
		' example, a collection holding 2 items returns index 2 after the add.
		Return (Count - 1)

	End Function
	 
    Public Overridable Function AddNew() As IUserDefinedSurveyPublishDate Implements IUserDefinedSurveyPublishDates.AddNew

        ' CreateNew only builds the record, and Add places it in the collection. The record is
        ' then read back through the indexed Item property, so the caller gets the same object
        ' that was just appended.
        Dim nIndex As Integer = Add(CreateNew)
        Return Item(nIndex)

    End Function

    Public Function CreateNew() As IUserDefinedSurveyPublishDate Implements IUserDefinedSurveyPublishDates.CreateNew

        ' BaseCreateNew builds an instance of the resolved item type. Under Option Strict, CType
        ' throws an InvalidCastException if that instance does not implement
        ' IUserDefinedSurveyPublishDate.
        Dim NewItem As IUserDefinedSurveyPublishDate = CType(BaseCreateNew, IUserDefinedSurveyPublishDate)
        ' Each new record gets the local time at the moment it is created, not the moment the
        ' collection's schema was built.
        NewItem.AddedOn = Date.Now
        Return NewItem

    End Function

	''' <summary>
	''' Removes an item from the collection.
	''' </summary>
	''' <param name="Item">The item to be removed.</param>
Public Overridable Sub Remove(ByVal Item As IUserDefinedSurveyPublishDate) Implements IUserDefinedSurveyPublishDates.Remove

        ' The cast to IBusinessObject selects the base class's Remove overload. An item that is
        ' not an IBusinessObject makes CType throw instead of being ignored.
        MyBase.Remove(CType(Item, IBusinessObject))

    End Sub

#End Region

#Region " Schema "

    ''' <summary>
    ''' 	Defines the properties for this class.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        Dim Schema As ISchema
        Dim SurveyCode As CodePropertyInfo
        Dim Year As StringValuePropertyInfo
        Dim PublishDate As DateValuePropertyInfo
        Dim Note As StringValuePropertyInfo
        Dim AddedBy As StringValuePropertyInfo
        Dim AddedOn As DateValuePropertyInfo
        Dim ChangedBy As StringValuePropertyInfo
        Dim ChangedOn As DateValuePropertyInfo
        Dim ConcurrencyId As LongValuePropertyInfo
        Dim CodaLink As StringValuePropertyInfo
        Dim QuestStartDate As DateValuePropertyInfo
        Dim QuestEndDate As DateValuePropertyInfo
        Dim CodaFlag As BooleanValuePropertyInfo
        Dim ParticipantEmailFlag As BooleanValuePropertyInfo
        Dim NonparticipantEmailFlag As BooleanValuePropertyInfo
        Dim CodaProducts As ListPropertyInfo
        Dim UtProducts As ListPropertyInfo


        ' The schema is identified by the list interface's full name, and ItemCaption is the
        ' display name for a single record.
        Schema = New Schema
        Schema.Name = _ListInterface.FullName
        Schema.ItemCaption = "Survey Publish Date"
        Schema.TableName = "USR_SURVEY_PUBLISH_DATE"
        Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table


        SurveyCode = New CodePropertyInfo
        With SurveyCode
            .Name = "SurveyCode"
            .ColumnName = "SURVEY_CODE"
            .Type = GetType(AppCode)
            .PropertyType = PropertyTypeEnum.AppCode
            .Caption = "Survey Code"
            .Description = "Survey Code"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' SurveyCode has KeyPosition 1 and Year has KeyPosition 2, so together they form the
            ' composite key in that order. Every other column here has KeyPosition 0, which keeps
            ' it out of the key.
            .KeyPosition = 1
            .AccessModifier = AccessModifiers.Public
            .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
            .Parameters.Add(New CodeParameter("Type", "SURVEY_CODE", False))
        End With
        Schema.Add(SurveyCode)

        Year = New StringValuePropertyInfo

        With Year
            .Name = "Year"
            .ColumnName = "YEAR"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Value
            .Caption = "Year"
            .Description = "Year"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = AccessModifiers.Public
            ' Year is stored as a string rather than a number. Its MaxLength is 8000, unlike the
            ' shorter limits on Note, AddedBy and ChangedBy.
            .MaxLength = 8000
        End With
        Schema.Add(Year)

        PublishDate = New DateValuePropertyInfo

        With PublishDate
            .Name = "PublishDate"
            .ColumnName = "PUBLISH_DATE"
            .Type = GetType(Date)
            .PropertyType = PropertyTypeEnum.Value
            .Caption = "Publish Date"
            .Description = "Publish Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
        End With
        Schema.Add(PublishDate)

        Note = New StringValuePropertyInfo

        With Note
            .Name = "Note"
            .ColumnName = "NOTE"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Value
            .Caption = "Note"
            .Description = "Note"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            .MaxLength = 255
        End With
        Schema.Add(Note)

        AddedBy = New StringValuePropertyInfo

        With AddedBy
            .Name = "AddedBy"
            ' Property names and database column names can differ. AddedBy maps to ADDOPER, and
            ' AddedOn, ChangedBy and ChangedOn map to ADDDATE, MODOPER and MODDATE.
            .ColumnName = "ADDOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Value
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            .MaxLength = 20
        End With
        Schema.Add(AddedBy)

        AddedOn = New DateValuePropertyInfo

        With AddedOn
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(Date)
            .PropertyType = PropertyTypeEnum.Value
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            ' Date.Now is read when the schema is built, so CreateNew sets AddedOn per record.
            .DefaultValue = Date.Now
        End With
        Schema.Add(AddedOn)

        ChangedBy = New StringValuePropertyInfo

        With ChangedBy
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Value
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            .MaxLength = 20
        End With
        Schema.Add(ChangedBy)

        ChangedOn = New DateValuePropertyInfo

        With ChangedOn
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(Date)
            .PropertyType = PropertyTypeEnum.Value
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
        End With
        Schema.Add(ChangedOn)

        ConcurrencyId = New LongValuePropertyInfo

        With ConcurrencyId
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.Value
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            ' A new record's ConcurrencyId starts at 0. Values must stay between 0 and
            ' 999,999,999,999, the largest twelve-digit number.
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        Schema.Add(ConcurrencyId)

        CodaLink = New StringValuePropertyInfo

        With CodaLink
            .Name = "CodaLink"
            .ColumnName = "CODA_LINK"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Value
            .Caption = "CODA Link"
            .Description = "CODA Link"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            .MaxLength = 255
        End With
        Schema.Add(CodaLink)

        QuestStartDate = New DateValuePropertyInfo

        With QuestStartDate
            .Name = "QuestStartDate"
            .ColumnName = "QUEST_START_DATE"
            .Type = GetType(Date)
            .PropertyType = PropertyTypeEnum.Value
            .Caption = "Questionaire Start Date"
            .Description = "Questionaire Start Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
        End With
        Schema.Add(QuestStartDate)

        QuestEndDate = New DateValuePropertyInfo

        With QuestEndDate
            .Name = "QuestEndDate"
            .ColumnName = "QUEST_END_DATE"
            .Type = GetType(Date)
            .PropertyType = PropertyTypeEnum.Value
            .Caption = "Questionaire End Date"
            .Description = "Questionaire End Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
        End With
        Schema.Add(QuestEndDate)

        CodaFlag = New BooleanValuePropertyInfo

        With CodaFlag
            .Name = "CodaFlag"
            .ColumnName = "CODA_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.Value
            .Caption = "CODA Survey"
            .Description = "CODA Survey"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            ' The three Boolean flags each default to False, so a new record starts with all of
            ' them cleared.
            .DefaultValue = False

        End With
        Schema.Add(CodaFlag)

        ParticipantEmailFlag = New BooleanValuePropertyInfo

        With ParticipantEmailFlag
            .Name = "ParticipantEmailFlag"
            .ColumnName = "PARTICIPANT_EMAIL_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.Value
            .Caption = "Participant Email Sent"
            .Description = "Participant Email Sent"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            .DefaultValue = False

        End With
        Schema.Add(ParticipantEmailFlag)

        NonparticipantEmailFlag = New BooleanValuePropertyInfo

        With NonparticipantEmailFlag
            .Name = "NonparticipantEmailFlag"
            .ColumnName = "NONPARTICIPANT_EMAIL_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.Value
            .Caption = "Nonparticipant Email Sent"
            .Description = "Nonparticipant Email Sent"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            .DefaultValue = False

        End With
        Schema.Add(NonparticipantEmailFlag)

        ' CodaProducts has no ColumnName because it describes a related child collection rather
        ' than a column in this table.
        CodaProducts = New ListPropertyInfo

        With CodaProducts
            .Name = "UserDefinedSurveyCodaProducts"
            .Type = GetType(IUserDefinedSurveyCodaProducts)
            .PropertyType = PropertyTypeEnum.List
            .IsValueType = False
            .Relationship.TargetCollectionInterface = GetType(IUserDefinedSurveyCodaProducts)
            .Relationship.MinOccurs = 0
            .Relationship.MaxOccurs = 0
            ' SurveyCode and Year are paired with the same-named properties on the child
            ' collection. CopyValueToChildWhenInserting pushes the parent's key values into a
            ' child when it is inserted, so the child lines up with this record's composite key.
            .Relationship.Add(New RelationshipPair("SurveyCode", "SurveyCode", True, ValuePropogationFlags.CopyValueToChildWhenInserting))
            .Relationship.Add(New RelationshipPair("Year", "Year", True, ValuePropogationFlags.CopyValueToChildWhenInserting))
            ' Each publish-date record relates to its CODA products as one-to-or-many, with
            ' MinOccurs and MaxOccurs both set to 0.
            .Relationship.RelationshipType = RelationshipTypeEnum.OneToOrMany
            .AccessModifier = AccessModifiers.Public
        End With
        Schema.Add(CodaProducts)

        UtProducts = New ListPropertyInfo

        With UtProducts
            .Name = "UserDefinedSurveyUtProducts"
            .Type = GetType(IUserDefinedSurveyUtProducts)
            .PropertyType = PropertyTypeEnum.List
            .IsValueType = False
            .Relationship.TargetCollectionInterface = GetType(IUserDefinedSurveyUtProducts)
            .Relationship.MinOccurs = 0
            .Relationship.MaxOccurs = 0
            ' The UT product list uses the same SurveyCode and Year pairing and copy-on-insert
            ' propagation as the CODA product list.
            .Relationship.Add(New RelationshipPair("SurveyCode", "SurveyCode", True, ValuePropogationFlags.CopyValueToChildWhenInserting))
            .Relationship.Add(New RelationshipPair("Year", "Year", True, ValuePropogationFlags.CopyValueToChildWhenInserting))
            .Relationship.RelationshipType = RelationshipTypeEnum.OneToOrMany
            .AccessModifier = AccessModifiers.Public
        End With
        Schema.Add(UtProducts)


        ' The finished schema is registered in Schemas only after all of its properties have been
        ' added to it.
        Schemas.Add(Schema)

    End Sub

#End Region

#Region " Shared Shortcuts "

    ''' <summary>
    ''' 	Exposes the property descriptors for the item type of this collection.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection

        ' The shared function needs no instance. It resolves the item type through [Global].App,
        ' the same way InitializeClass does.
        Dim ItemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSurveyPublishDate))
        ' FlattenHierarchy lets the search find a public shared PropertyDescriptors method
        ' declared on a base class of the item type, not only on the item type itself.
        Dim pd As System.Reflection.MethodInfo = ItemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)

        If pd Is Nothing Then
            ' If the item type has no such method, the standard TypeDescriptor property list for
            ' that type is returned.
            Return TypeDescriptor.GetProperties(ItemType)
        Else
            ' The shared method is invoked with no target and no arguments. Its result is cast to
            ' PropertyDescriptorCollection, and the cast throws if the method returns some other
            ' type.
            Return CType(pd.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End If

    End Function

    
#End Region

End Class
End Namespace
