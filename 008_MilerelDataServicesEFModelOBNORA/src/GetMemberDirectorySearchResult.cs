/*
 * Defines an Entity Framework entity for one result entry with a name, value and label, attached
 * to a GetMemberDirectorySearchRow through the relationship
 * GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult. Each scalar setter writes
 * its private backing field only when the new value differs, and wraps that write in the base
 * class's ReportPropertyChanging and ReportPropertyChanged calls. Results and ResultsReference
 * have no field of their own: both get the same EntityReference from the RelationshipManager by
 * relationship and role name, so they always agree. DataContract with IsReference=true keeps
 * shared references intact under data-contract serialization, and XmlIgnore on Results means XML
 * output runs from row to results only.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectorySearchResult")]
    [DataContractAttribute(IsReference=true)]
    public class GetMemberDirectorySearchResult : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectorySearchResult object.
        /// </summary>
        public static GetMemberDirectorySearchResult CreateGetMemberDirectorySearchResult(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ResultName, global::System.String ResultValue, global::System.String ResultLabel)
        {
            // The values are assigned through the public setters rather than the fields, so each
            // one gets the same validation and change reporting. A null InternalKey does not throw
            // here: the new object's field is already null, so the setter's inequality test skips
            // the write.
            GetMemberDirectorySearchResult getMemberDirectorySearchResult = new GetMemberDirectorySearchResult();
            getMemberDirectorySearchResult.InternalKey = InternalKey;
            getMemberDirectorySearchResult.NavigationKey = NavigationKey;
            getMemberDirectorySearchResult.ResultName = ResultName;
            getMemberDirectorySearchResult.ResultValue = ResultValue;
            getMemberDirectorySearchResult.ResultLabel = ResultLabel;
            return getMemberDirectorySearchResult;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// This is the entity key and is marked non-nullable in the model. EF identifies attached
        /// objects by this key, so two results with the same InternalKey collide within one
        /// context.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Strings compare by value, so assigning an equal string raises no change events,
                // and assigning null over null never reaches the validation below.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing isNullable false makes SetValidValue throw a ConstraintException for
                    // null, so assigning null over a non-null key fails and the field keeps its
                    // old value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// This property is nullable in the model, and its setter passes true to SetValidValue, so
        /// null is stored as given.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // The changing call runs while the old value is still in the field, and the
                    // changed call runs after the new value is stored. Keep that order if this
                    // setter is edited.
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// ResultName is an optional string that follows the same write-on-change pattern as
        /// NavigationKey.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _ResultName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResultName");
                }
            }
        }
        private global::System.String _ResultName;
    
        /// <summary>
        /// ResultValue is optional. No format or length is checked here, so any string or null is
        /// kept as passed.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _ResultValue = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResultValue");
                }
            }
        }
        private global::System.String _ResultValue;
    
        /// <summary>
        /// ResultLabel is an optional string; the same inequality test keeps repeated assignments
        /// of one label silent.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ResultLabel
        {
            get
            {
                return _ResultLabel;
            }
            set
            {
                if (_ResultLabel != value)
                {
                    ReportPropertyChanging("ResultLabel");
                    _ResultLabel = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResultLabel");
                }
            }
        }
        private global::System.String _ResultLabel;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// Despite its plural name, this is the single parent GetMemberDirectorySearchRow, not a
        /// collection. The getter returns the reference's Value, which is null when no row is
        /// related or loaded. Setting it moves this result under another row. XML and SOAP
        /// serialization skip it, so the row's Results array does not loop back into the row.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchRow")]
        public GetMemberDirectorySearchRow Results
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchRow>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchRow").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchRow>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchRow").Value = value;
            }
        }
        /// <summary>
        /// Exposes the EntityReference object itself, for loading or for reading the related key.
        /// Browsable(false) hides it from designers and property grids.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMemberDirectorySearchRow> ResultsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchRow>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchRow");
            }
            set
            {
                // A null assignment is silently ignored. A non-null reference, such as one built
                // during deserialization, is bound to this entity through
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectorySearchRow>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchRow", value);
                }
            }
        }

        #endregion
    }
}
