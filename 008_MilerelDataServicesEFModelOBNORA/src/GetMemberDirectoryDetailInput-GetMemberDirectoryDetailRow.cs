/*
 * Defines the Entity Framework entities for one member directory detail call. The input carries a
 * DirectoryId and a Params collection of name/value pairs. The output carries error fields, a
 * nullable success flag and Sections, and each row holds Results labelled by name and column.
 * Every entity is keyed on a non-null InternalKey, and each factory assigns through the setters so
 * that rule holds from creation. Each parent-child link is one named relationship seen from both
 * ends: a collection on the parent, and on the child an entity property plus its EntityReference.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// Request entity for the directory detail call. IsReference = true makes DataContract
    /// serialization write each instance once and refer back to it afterwards, so the Params
    /// children can point back to this object without the serializer looping.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectoryDetailInput")]
    [Serializable()]
    [DataContract(IsReference = true)]
    public class GetMemberDirectoryDetailInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectoryDetailInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="DirectoryId">Initial value of the DirectoryId property.</param>
        public static GetMemberDirectoryDetailInput CreateGetMemberDirectoryDetailInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 DirectoryId)
        {
            // DirectoryId arrives as a plain Int32 and is widened to the nullable property, so a
            // factory-made input always has one; for example, 42 becomes DirectoryId 42 with
            // HasValue true.
            GetMemberDirectoryDetailInput getMemberDirectoryDetailInput = new GetMemberDirectoryDetailInput();
            getMemberDirectoryDetailInput.InternalKey = InternalKey;
            getMemberDirectoryDetailInput.NavigationKey = NavigationKey;
            getMemberDirectoryDetailInput.DirectoryId = DirectoryId;
            return getMemberDirectoryDetailInput;
        }
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False forbids null because InternalKey is the entity key; a null value
                    // throws from SetValidValue after the changing report has already gone out.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // True allows null, so NavigationKey may be left empty.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> DirectoryId
        {
            get
            {
                return _DirectoryId;
            }
            set
            {
                // The comparison is lifted over Nullable: null to 5 or 5 to 7 counts as a change
                // and is reported, while null to null or 5 to 5 is skipped.
                if (_DirectoryId != value)
                {
                    ReportPropertyChanging("DirectoryId");
                    // The Nullable overload takes no nullability flag, because the property's own
                    // type already admits null.
                    _DirectoryId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DirectoryId");
                }
            }
        }
        private Nullable<global::System.Int32> _DirectoryId;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// For XML, the collection is written as a Params element with one
        /// GetMemberDirectoryDetailParam element per item; SOAP encoding leaves it out.
        /// </summary>
        [XmlArrayItemAttribute("GetMemberDirectoryDetailParam", typeof(GetMemberDirectoryDetailParam))]
        [SoapIgnore()]
        [XmlArray("Params")]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailParam")]
        public EntityCollection<GetMemberDirectoryDetailParam> Params
        {
            get
            {
                // This uses the same relationship name as GetMemberDirectoryDetailParam.Params
                // does from the other side, so this collection and each param's back-reference
                // describe one link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberDirectoryDetailParam>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailParam");
            }
            set
            {
                // A null assignment is ignored, so the manager's collection stays as it was.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberDirectoryDetailParam>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailParam", value);
                }
            }
        }
        #endregion
    }

    /// <summary>
    /// Response entity for the directory detail call: error text and code, a success flag, and the
    /// Sections collection that holds the returned data.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectoryDetailOutput")]
    [Serializable()]
    [DataContract(IsReference = true)]
    public class GetMemberDirectoryDetailOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectoryDetailOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ErrorMessage">Initial value of the ErrorMessage property.</param>
        /// <param name="ErrorCode">Initial value of the ErrorCode property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMemberDirectoryDetailOutput CreateGetMemberDirectoryDetailOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ErrorMessage, global::System.String ErrorCode, global::System.Boolean operationResult)
        {
            // operationResult is passed as a bool and widened to the nullable property, so a
            // factory-made output always carries true or false; it is null only on an instance
            // built with new that never had the property assigned.
            GetMemberDirectoryDetailOutput getMemberDirectoryDetailOutput = new GetMemberDirectoryDetailOutput();
            getMemberDirectoryDetailOutput.InternalKey = InternalKey;
            getMemberDirectoryDetailOutput.NavigationKey = NavigationKey;
            getMemberDirectoryDetailOutput.ErrorMessage = ErrorMessage;
            getMemberDirectoryDetailOutput.ErrorCode = ErrorCode;
            getMemberDirectoryDetailOutput.operationResult = operationResult;
            return getMemberDirectoryDetailOutput;
        }
        #endregion
        #region Primitive Properties
    
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // As on every entity here, a null key throws from SetValidValue, so an output
                    // cannot be created or rekeyed without one.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ErrorMessage
        {
            get
            {
                return _ErrorMessage;
            }
            set
            {
                if (_ErrorMessage != value)
                {
                    ReportPropertyChanging("ErrorMessage");
                    // True lets ErrorMessage be null, unlike InternalKey.
                    _ErrorMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorMessage");
                }
            }
        }
        private global::System.String _ErrorMessage;
    
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ErrorCode
        {
            get
            {
                return _ErrorCode;
            }
            set
            {
                if (_ErrorCode != value)
                {
                    ReportPropertyChanging("ErrorCode");
                    // ErrorCode is a nullable string like ErrorMessage; the two are stored
                    // independently and are not checked against each other.
                    _ErrorCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorCode");
                }
            }
        }
        private global::System.String _ErrorCode;
    
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted comparison treats null to false as a change, so it is reported, while
                // false to false is skipped.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // The Nullable overload of SetValidValue needs no flag, because null is a
                    // legal value of the type.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// For XML, each section is written as a GetMemberDirectoryDetailSection element inside a
        /// Sections element.
        /// </summary>
        [XmlArrayItemAttribute("GetMemberDirectoryDetailSection", typeof(GetMemberDirectoryDetailSection))]
        [SoapIgnore()]
        [XmlArray("Sections")]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailSection")]
        public EntityCollection<GetMemberDirectoryDetailSection> Sections
        {
            get
            {
                // The role name selects the section end of the output-to-section relationship; the
                // manager keeps the collection, so the getter returns the same tracked set on
                // every call.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberDirectoryDetailSection>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailSection");
            }
            set
            {
                // Null is ignored; a non-null collection is handed to the manager as this end of
                // the relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberDirectoryDetailSection>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailSection", value);
                }
            }
        }
        #endregion
    }

    /// <summary>
    /// One name/value pair in an input's Params collection; ParamName and ParamValue may both be
    /// null.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectoryDetailParam")]
    [Serializable()]
    [DataContract(IsReference = true)]
    public class GetMemberDirectoryDetailParam : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectoryDetailParam object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ParamName">Initial value of the ParamName property.</param>
        /// <param name="ParamValue">Initial value of the ParamValue property.</param>
        public static GetMemberDirectoryDetailParam CreateGetMemberDirectoryDetailParam(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ParamName, global::System.String ParamValue)
        {
            // All four values go through the setters, so only InternalKey is checked for null
            // here; the owning input is linked afterwards through Params or the input's
            // collection.
            GetMemberDirectoryDetailParam getMemberDirectoryDetailParam = new GetMemberDirectoryDetailParam();
            getMemberDirectoryDetailParam.InternalKey = InternalKey;
            getMemberDirectoryDetailParam.NavigationKey = NavigationKey;
            getMemberDirectoryDetailParam.ParamName = ParamName;
            getMemberDirectoryDetailParam.ParamValue = ParamValue;
            return getMemberDirectoryDetailParam;
        }
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Same non-null rule for the key: null throws after the changing report has
                    // already been sent.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ParamName
        {
            get
            {
                return _ParamName;
            }
            set
            {
                if (_ParamName != value)
                {
                    ReportPropertyChanging("ParamName");
                    // True allows a nameless param; nothing here checks that names are unique
                    // within one input.
                    _ParamName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParamName");
                }
            }
        }
        private global::System.String _ParamName;
    
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ParamValue
        {
            get
            {
                return _ParamValue;
            }
            set
            {
                if (_ParamValue != value)
                {
                    ReportPropertyChanging("ParamValue");
                    // ParamValue is kept as a string whatever it stands for, and null is allowed.
                    _ParamValue = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParamValue");
                }
            }
        }
        private global::System.String _ParamValue;
        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// This is the back-reference to the owning input. XmlIgnore and SoapIgnore keep it out of
        /// XML, so the XML tree only runs from input down to params without a cycle, while
        /// DataContract still writes it and relies on IsReference to avoid looping.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailInput")]
        public GetMemberDirectoryDetailInput Params
        {
            get
            {
                // Value is null when the param belongs to no input.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailInput").Value;
            }
            // Unlike the collection setters, null is not filtered here: it is passed straight to
            // the reference's Value.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailInput").Value = value;
            }
        }
    
        /// <summary>
        /// Exposes the EntityReference itself, not the related entity; Browsable false hides it
        /// from designer property grids.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<GetMemberDirectoryDetailInput> ParamsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailInput");
            }
            set
            {
                // Null is ignored; a non-null reference is handed to the manager as this end of
                // the input-to-param relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectoryDetailInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailInput", value);
                }
            }
        }
        #endregion
    }
    
    /// <summary>
    /// One value within a row, labelled by ResultName and ColumnName; all three strings are
    /// optional and stored as given.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectoryDetailResult")]
    [Serializable()]
    [DataContract(IsReference = true)]
    public class GetMemberDirectoryDetailResult : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectoryDetailResult object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ResultName">Initial value of the ResultName property.</param>
        /// <param name="ResultValue">Initial value of the ResultValue property.</param>
        /// <param name="ColumnName">Initial value of the ColumnName property.</param>
        public static GetMemberDirectoryDetailResult CreateGetMemberDirectoryDetailResult(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ResultName, global::System.String ResultValue, global::System.String ColumnName)
        {
            // Only InternalKey is checked for null; the row that owns the result is linked
            // afterwards, either through Results here or through the row's Results collection.
            GetMemberDirectoryDetailResult getMemberDirectoryDetailResult = new GetMemberDirectoryDetailResult();
            getMemberDirectoryDetailResult.InternalKey = InternalKey;
            getMemberDirectoryDetailResult.NavigationKey = NavigationKey;
            getMemberDirectoryDetailResult.ResultName = ResultName;
            getMemberDirectoryDetailResult.ResultValue = ResultValue;
            getMemberDirectoryDetailResult.ColumnName = ColumnName;
            return getMemberDirectoryDetailResult;
        }
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False rejects null for the key, throwing between the changing report and the
                    // write.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ResultName
        {
            get
            {
                return _ResultName;
            }
            set
            {
                if (_ResultName != value)
                {
                    ReportPropertyChanging("ResultName");
                    // ResultName and ColumnName are separate nullable strings; neither setter
                    // compares them or requires either one to be set.
                    _ResultName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResultName");
                }
            }
        }
        private global::System.String _ResultName;
    
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ResultValue
        {
            get
            {
                return _ResultValue;
            }
            set
            {
                if (_ResultValue != value)
                {
                    ReportPropertyChanging("ResultValue");
                    // ResultValue is kept as a string, and null is allowed.
                    _ResultValue = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResultValue");
                }
            }
        }
        private global::System.String _ResultValue;
    
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ColumnName
        {
            get
            {
                return _ColumnName;
            }
            set
            {
                if (_ColumnName != value)
                {
                    ReportPropertyChanging("ColumnName");
                    _ColumnName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ColumnName");
                }
            }
        }
        private global::System.String _ColumnName;
        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// Despite its name, Results here is the single back-reference to the owning row, not a
        /// collection; it shares one relationship with GetMemberDirectoryDetailRow.Results. It is
        /// kept out of XML so the serialized tree has no cycle.
        /// </summary>
        [SoapIgnore()]
        [XmlIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailRow")]
        public GetMemberDirectoryDetailRow Results
        {
            get
            {
                // Value is null when the result is attached to no row.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailRow>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailRow").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailRow>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailRow").Value = value;
            }
        }
    
        /// <summary>
        /// Exposes the EntityReference for the row link; Browsable false keeps it out of designer
        /// property grids.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<GetMemberDirectoryDetailRow> ResultsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailRow>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailRow");
            }
            set
            {
                // Null is ignored; a non-null reference becomes this end of the row-to-result
                // relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectoryDetailRow>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailRow", value);
                }
            }
        }
        #endregion
    }
    
    /// <summary>
    /// Middle level of the output tree: a row owns its Results collection and points up to its
    /// section through Rows. Rows is therefore a single back-reference here, named after the
    /// section's side of the relationship.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectoryDetailRow")]
    [Serializable()]
    [DataContract(IsReference = true)]
    public class GetMemberDirectoryDetailRow : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectoryDetailRow object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        public static GetMemberDirectoryDetailRow CreateGetMemberDirectoryDetailRow(global::System.String InternalKey, global::System.String NavigationKey)
        {
            // Only the two keys are set; results and the owning section are linked afterwards
            // through the navigation properties.
            GetMemberDirectoryDetailRow getMemberDirectoryDetailRow = new GetMemberDirectoryDetailRow();
            getMemberDirectoryDetailRow.InternalKey = InternalKey;
            getMemberDirectoryDetailRow.NavigationKey = NavigationKey;
            return getMemberDirectoryDetailRow;
        }
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False rejects null for the key; the row's own InternalKey is separate from
                    // the keys of the results it holds.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // True lets NavigationKey be null, as on the other entities in this model.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// For XML, each result is written as a GetMemberDirectoryDetailResult element inside a
        /// Results element, nested under the row.
        /// </summary>
        [XmlArrayItemAttribute("GetMemberDirectoryDetailResult", typeof(GetMemberDirectoryDetailResult))]
        [SoapIgnore()]
        [XmlArray("Results")]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailResult")]
        public EntityCollection<GetMemberDirectoryDetailResult> Results
        {
            get
            {
                // The relationship name and role match GetMemberDirectoryDetailResult.Results from
                // the other side, so adding a result here and setting that result's Results
                // describe the same link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberDirectoryDetailResult>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailResult");
            }
            set
            {
                // Null is ignored, so the manager's collection survives a null assignment.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberDirectoryDetailResult>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailResult", value);
                }
            }
        }
    
        /// <summary>
        /// Back-reference to the owning section, kept out of XML and SOAP so the XML tree runs only
        /// from output to section to row to result.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailSection")]
        public GetMemberDirectoryDetailSection Rows
        {
            get
            {
                // Value is null when the row belongs to no section.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailSection>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailSection").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailSection>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailSection").Value = value;
            }
        }
    
        /// <summary>
        /// Exposes the EntityReference for the section link; Browsable false hides it from designer
        /// property grids.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<GetMemberDirectoryDetailSection> RowsReference
        {
            get
            {
                // Same relationship name and role as Rows above, so both properties look at the
                // same link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailSection>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailSection");
            }
            set
            {
                // Null is ignored; a non-null reference becomes this end of the section-to-row
                // relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectoryDetailSection>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailSection", value);
                }
            }
        }
        #endregion
    }
    #endregion
    
}
