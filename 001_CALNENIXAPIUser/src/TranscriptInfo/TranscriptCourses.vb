' Defines the collection type for user-level transcript courses and adds to its schema the
' user-defined fields that TranscriptCourse reads by key. InitializeSchema first lets the base
' register its own properties. It then appends one decimal property, one string property and nine
' list properties, each describing a composition relationship to a child collection interface.
' Seven of the lists link to their children on organization, organization unit and course code,
' and the last two link on course code alone. The Name of every entry must match the string key
' used by the matching TranscriptCourse property.
Imports CALNENIX.API.Base
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.API.User.UserDefinedInfo
Imports CALNENIX.Enumerations

Namespace TranscriptInfo
<Serializable()> Public Class TranscriptCourses
  Inherits CALNENIX.API.Generated.TranscriptInfo.TranscriptCourses

#Region "CollectionObject"

#Region "TranscriptCourses"


#Region "TranscriptCourse"


#End Region ''''''' TranscriptCourse

#End Region ''''''' TranscriptCourses


#End Region ''''''' CollectionObject

#Region "Constructors"

  ''' <summary>
  ''' Each base constructor form is declared again because Visual Basic does not inherit
  ''' constructors, and each only forwards its arguments.
  ''' </summary>
  Public Sub New()

    MyBase.New()

  End Sub

  ''' <summary>
  ''' Forwards the organization and organization unit identifiers unchanged to the base collection.
  ''' </summary>
  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

    MyBase.New(OrgId, OrgUnitId)

  End Sub

  ''' <summary>
  ''' Forwards the name and parent object so the base can build this collection as a child of
  ''' ParentObject.
  ''' </summary>
  Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub

  ''' <summary>
  ''' Deserialization constructor that the formatter calls on the concrete type, so it must be
  ''' declared here as well.
  ''' </summary>
  Public Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region ''''''' Constructors

#Region "BaseSchema"

  ''' <summary>
  ''' Calling MyBase first registers the base properties before the additions below, so this method
  ''' extends the inherited schema rather than replacing it.
  ''' </summary>
  Protected Overrides Sub InitializeSchema()
    MyBase.InitializeSchema()

    With Schema
      .DatabaseObjectType = DatabaseObjectTypeEnum.Table

      ' o is reused for every entry. It is declared as IPropertyInfo, so each block casts it to
      ' its concrete type to set type-specific members. Each entry must reach .Add before o is
      ' reassigned, or that entry is dropped.
      Dim o As IPropertyInfo


#Region "TranscriptCourses IPropertyInfoList Definitions"

      o = New DecimalValuePropertyInfo
      With DirectCast(o, DecimalValuePropertyInfo)
        .Name = "UserDefinedDefaultCapacity"
        ' Name is the key that Getter and Setter use, while ColumnName is the database column the
        ' value maps to.
        .ColumnName = "USR_DEFAULT_CAPACITY"
        .Type = GetType(Decimal)
        .PropertyType = PropertyTypeEnum.ValueProperty
        .Caption = "Default Capacity"
        .Description = "Default Capacity"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.ReadWrite

        .DefaultValue = 0
        ' The bounds are 18 nines on each side. For example, 999999999999999999 is inside the
        ' range and 1000000000000000000 is outside it.
        .MinValue = -999999999999999999D
        .MaxValue = 999999999999999999D
      End With
      .Add(o)

      o = New StringValuePropertyInfo
      With DirectCast(o, StringValuePropertyInfo)
        .Name = "UserDefinedFriendlyUrl"
        .ColumnName = "USR_FRIENDLY_URL"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.ValueProperty
        .Caption = "Friendly Url"
        .Description = "Friendly Url"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.ReadWrite

        ' Limits the URL text to 8000 characters, and Unicode is False for this column.
        .MaxLength = 8000
      End With
      .Add(o)

      o = New ListPropertyInfo
      With DirectCast(o, ListPropertyInfo)
        ' List entries set no ColumnName, because they are described through the Relationship
        ' block rather than a column of this table.
        .Name = "UserDefinedCourseCategories"
        .Type = GetType(IUserDefinedCourseCategories)
        .PropertyType = PropertyTypeEnum.List
        .IsValueType = False
        With .Relationship
          .TargetCollectionInterface = GetType(IUserDefinedCourseCategories)
          .MinOccurs = 0
          ' MinOccurs and MaxOccurs are both 0 on every list in this schema.
          .MaxOccurs = 0
          ' Each pair joins a parent field to the child field of the same name. For example, a
          ' category for course X in unit U of organization O carries O, U and X as its keys.
          .Add(New RelationshipPair("OrganizationId", "OrganizationId", True, ValuePropogationFlags.All))
          .Add(New RelationshipPair("OrganizationUnitId", "OrganizationUnitId", True, ValuePropogationFlags.All))
          .Add(New RelationshipPair("CourseCode", "CourseCode", True, ValuePropogationFlags.All))
          ' Composition marks the child list as part of the course object, and the three key pairs
          ' carry the propagation flag All.
          .RelationshipType = RelationshipTypeEnum.Composition
          End With
        ' The schema marks the relationship ReadWrite, while TranscriptCourse still exposes the
        ' list only through a read-only property.
        .AccessModifier = AccessModifiers.ReadWrite
      End With
      .Add(o)

      o = New ListPropertyInfo
      With DirectCast(o, ListPropertyInfo)
        .Name = "UserDefinedCourseDocuments"
        .Type = GetType(IUserDefinedCourseDocuments)
        .PropertyType = PropertyTypeEnum.List
        .IsValueType = False
        With .Relationship
          .TargetCollectionInterface = GetType(IUserDefinedCourseDocuments)
          .MinOccurs = 0
          .MaxOccurs = 0
          .Add(New RelationshipPair("OrganizationId", "OrganizationId", True, ValuePropogationFlags.All))
          .Add(New RelationshipPair("OrganizationUnitId", "OrganizationUnitId", True, ValuePropogationFlags.All))
          ' Documents use the same three-key composition as categories, so every course child is
          ' scoped to its organization and unit.
          .Add(New RelationshipPair("CourseCode", "CourseCode", True, ValuePropogationFlags.All))
          .RelationshipType = RelationshipTypeEnum.Composition
          End With
        .AccessModifier = AccessModifiers.ReadWrite
      End With
      .Add(o)

      o = New ListPropertyInfo
      With DirectCast(o, ListPropertyInfo)
        .Name = "UserDefinedCourseKeywords"
        .Type = GetType(IUserDefinedCourseKeywords)
        .PropertyType = PropertyTypeEnum.List
        .IsValueType = False
        With .Relationship
          .TargetCollectionInterface = GetType(IUserDefinedCourseKeywords)
          .MinOccurs = 0
          .MaxOccurs = 0
          .Add(New RelationshipPair("OrganizationId", "OrganizationId", True, ValuePropogationFlags.All))
          .Add(New RelationshipPair("OrganizationUnitId", "OrganizationUnitId", True, ValuePropogationFlags.All))
          ' Keywords follow the same three-key pattern, with CourseCode as the last key pair.
          .Add(New RelationshipPair("CourseCode", "CourseCode", True, ValuePropogationFlags.All))
          .RelationshipType = RelationshipTypeEnum.Composition
          End With
        .AccessModifier = AccessModifiers.ReadWrite
      End With
      .Add(o)

      o = New ListPropertyInfo
      With DirectCast(o, ListPropertyInfo)
        .Name = "UserDefinedCourseLongTextList"
        .Type = GetType(IUserDefinedCourseLongTextList)
        .PropertyType = PropertyTypeEnum.List
        .IsValueType = False
        With .Relationship
          .TargetCollectionInterface = GetType(IUserDefinedCourseLongTextList)
          .MinOccurs = 0
          .MaxOccurs = 0
          .Add(New RelationshipPair("OrganizationId", "OrganizationId", True, ValuePropogationFlags.All))
          .Add(New RelationshipPair("OrganizationUnitId", "OrganizationUnitId", True, ValuePropogationFlags.All))
          ' Long text entries are linked on the same organization, unit and course keys.
          .Add(New RelationshipPair("CourseCode", "CourseCode", True, ValuePropogationFlags.All))
          .RelationshipType = RelationshipTypeEnum.Composition
          End With
        .AccessModifier = AccessModifiers.ReadWrite
      End With
      .Add(o)

      o = New ListPropertyInfo
      With DirectCast(o, ListPropertyInfo)
        .Name = "UserDefinedCourseRelateds"
        .Type = GetType(IUserDefinedCourseRelateds)
        .PropertyType = PropertyTypeEnum.List
        .IsValueType = False
        With .Relationship
          .TargetCollectionInterface = GetType(IUserDefinedCourseRelateds)
          .MinOccurs = 0
          .MaxOccurs = 0
          .Add(New RelationshipPair("OrganizationId", "OrganizationId", True, ValuePropogationFlags.All))
          .Add(New RelationshipPair("OrganizationUnitId", "OrganizationUnitId", True, ValuePropogationFlags.All))
          ' Related courses are linked on the same three keys as the other course lists.
          .Add(New RelationshipPair("CourseCode", "CourseCode", True, ValuePropogationFlags.All))
          .RelationshipType = RelationshipTypeEnum.Composition
          End With
        .AccessModifier = AccessModifiers.ReadWrite
      End With
      .Add(o)

      o = New ListPropertyInfo
      With DirectCast(o, ListPropertyInfo)
        .Name = "UserDefinedCourseShortTextList"
        .Type = GetType(IUserDefinedCourseShortTextList)
        .PropertyType = PropertyTypeEnum.List
        .IsValueType = False
        With .Relationship
          .TargetCollectionInterface = GetType(IUserDefinedCourseShortTextList)
          .MinOccurs = 0
          .MaxOccurs = 0
          .Add(New RelationshipPair("OrganizationId", "OrganizationId", True, ValuePropogationFlags.All))
          .Add(New RelationshipPair("OrganizationUnitId", "OrganizationUnitId", True, ValuePropogationFlags.All))
          ' Short text entries repeat the three-key link used by the long text list.
          .Add(New RelationshipPair("CourseCode", "CourseCode", True, ValuePropogationFlags.All))
          .RelationshipType = RelationshipTypeEnum.Composition
          End With
        .AccessModifier = AccessModifiers.ReadWrite
      End With
      .Add(o)

      o = New ListPropertyInfo
      With DirectCast(o, ListPropertyInfo)
        .Name = "UserDefinedTranscriptCourseConfirmTextList"
        .Type = GetType(IUserDefinedTranscriptCourseConfirmTextList)
        .PropertyType = PropertyTypeEnum.List
        .IsValueType = False
        With .Relationship
          .TargetCollectionInterface = GetType(IUserDefinedTranscriptCourseConfirmTextList)
          .MinOccurs = 0
          .MaxOccurs = 0
          .Add(New RelationshipPair("OrganizationId", "OrganizationId", True, ValuePropogationFlags.All))
          .Add(New RelationshipPair("OrganizationUnitId", "OrganizationUnitId", True, ValuePropogationFlags.All))
          ' Confirmation text follows the same three-key composition.
          .Add(New RelationshipPair("CourseCode", "CourseCode", True, ValuePropogationFlags.All))
          .RelationshipType = RelationshipTypeEnum.Composition
          End With
        .AccessModifier = AccessModifiers.ReadWrite
      End With
      .Add(o)

      o = New ListPropertyInfo
      With DirectCast(o, ListPropertyInfo)
        .Name = "UserDefinedTranscriptCourseSetupFacilitiees"
        .Type = GetType(IUserDefinedTranscriptCourseSetupFacilitiees)
        .PropertyType = PropertyTypeEnum.List
        .IsValueType = False
        With .Relationship
          .TargetCollectionInterface = GetType(IUserDefinedTranscriptCourseSetupFacilitiees)
          .MinOccurs = 0
          .MaxOccurs = 0
          .Add(New RelationshipPair("OrganizationId", "OrganizationId", True, ValuePropogationFlags.All))
          .Add(New RelationshipPair("OrganizationUnitId", "OrganizationUnitId", True, ValuePropogationFlags.All))
          ' This is the last list linked on all three keys. The Name keeps the exact spelling used
          ' by the TranscriptCourse key.
          .Add(New RelationshipPair("CourseCode", "CourseCode", True, ValuePropogationFlags.All))
          .RelationshipType = RelationshipTypeEnum.Composition
          End With
        .AccessModifier = AccessModifiers.ReadWrite
      End With
      .Add(o)

      o = New ListPropertyInfo
      With DirectCast(o, ListPropertyInfo)
        .Name = "UserDefinedObnoraViewTranscriptAttacheddoces"
        .Type = GetType(IUserDefinedObnoraViewTranscriptAttacheddoces)
        .PropertyType = PropertyTypeEnum.List
        .IsValueType = False
        With .Relationship
          .TargetCollectionInterface = GetType(IUserDefinedObnoraViewTranscriptAttacheddoces)
          .MinOccurs = 0
          .MaxOccurs = 0
          ' Only CourseCode is paired here. Its children therefore match any organization and unit
          ' that shares the course code, unlike the three-key lists above.
          .Add(New RelationshipPair("CourseCode", "CourseCode", True, ValuePropogationFlags.All))
          .RelationshipType = RelationshipTypeEnum.Composition
          End With
        .AccessModifier = AccessModifiers.ReadWrite
      End With
      .Add(o)

      o = New ListPropertyInfo
      With DirectCast(o, ListPropertyInfo)
        ' The Name differs from the interface name set as Type below. TranscriptCourse looks the
        ' list up by this exact string.
        .Name = "UserDefinedObnoraWebCatalogcredits"
        .Type = GetType(IUserDefinedObnoraViewWebCatalogcredites)
        .PropertyType = PropertyTypeEnum.List
        .IsValueType = False
        With .Relationship
          .TargetCollectionInterface = GetType(IUserDefinedObnoraViewWebCatalogcredites)
          .MinOccurs = 0
          .MaxOccurs = 0
          ' Also linked on CourseCode alone, like the attached documents list above.
          .Add(New RelationshipPair("CourseCode", "CourseCode", True, ValuePropogationFlags.All))
          .RelationshipType = RelationshipTypeEnum.Composition
        End With
        .AccessModifier = AccessModifiers.ReadWrite
      End With
      ' This is the final entry added to the schema. A new field needs its own entry here plus a
      ' matching property in TranscriptCourse.
      .Add(o)

#End Region ''''''' TranscriptCourses IPropertyInfoList Definitions

    End With
  End Sub

#End Region ''''''' BaseSchema

End Class ''''''' TranscriptCourses

End Namespace ''''''' CALNENIX.API.User.TranscriptInfo
