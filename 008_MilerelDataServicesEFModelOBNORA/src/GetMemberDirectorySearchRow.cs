/*
 * Defines an Entity Framework entity for one search row carrying an OutputQueryString, placed
 * between a GetMemberDirectorySearchOutput parent and a collection of
 * GetMemberDirectorySearchResult children. Scalar setters skip unchanged values; otherwise they
 * report the change, validate through StructuralObject.SetValidValue, store the value and report
 * completion. Both navigation directions go through the RelationshipManager using relationship and
 * role names as strings. The Results collection here and the Results reference on each result name
 * the same relationship from opposite ends, so those strings must match the model exactly. XML
 * serialization nests results under the row and skips the Rows back-reference.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectorySearchRow")]
    [DataContractAttribute(IsReference=true)]
    public class GetMemberDirectorySearchRow : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectorySearchRow object.
        /// </summary>
        public static GetMemberDirectorySearchRow CreateGetMemberDirectorySearchRow(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OutputQueryString)
        {
            // Only scalars are set here. Rows stays null and Results stays empty until the caller
            // relates this row to an output and to results.
            GetMemberDirectorySearchRow getMemberDirectorySearchRow = new GetMemberDirectorySearchRow();
            getMemberDirectorySearchRow.InternalKey = InternalKey;
            getMemberDirectorySearchRow.NavigationKey = NavigationKey;
            getMemberDirectorySearchRow.OutputQueryString = OutputQueryString;
            return getMemberDirectorySearchRow;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// This is the non-nullable entity key, with the same rules as on the result entity.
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Assigning null over a non-null key throws a ConstraintException. A null
                    // factory argument on a fresh object never gets here, because the inequality
                    // test skips it.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// NavigationKey is nullable, so SetValidValue receives true and accepts null.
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// OutputQueryString is stored exactly as given; null is allowed, and no parsing or
        /// escaping happens in this class.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OutputQueryString
        {
            get
            {
                return _OutputQueryString;
            }
            set
            {
                if (_OutputQueryString != value)
                {
                    // The changing notification goes before the assignment and the changed
                    // notification after it, matching the other setters.
                    ReportPropertyChanging("OutputQueryString");
                    _OutputQueryString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OutputQueryString");
                }
            }
        }
        private global::System.String _OutputQueryString;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// Despite its plural name, this is the single parent GetMemberDirectorySearchOutput. It is
        /// read and written through the reference's Value, and XML and SOAP output skip it so
        /// serialization only moves downward.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchOutput")]
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        public GetMemberDirectorySearchOutput Rows
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchOutput").Value = value;
            }
        }
        /// <summary>
        /// Exposes the raw EntityReference for the parent output and is hidden from designers. The
        /// getter returns the same object each time for this entity.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMemberDirectorySearchOutput> RowsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchOutput");
            }
            set
            {
                // Null is ignored. A non-null reference, for example one produced by a
                // deserializer, is attached with InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectorySearchOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchOutput", value);
                }
            }
        }
    
        /// <summary>
        /// This is the collection of child results. XmlArray and XmlArrayItem produce a Results
        /// element that wraps one GetMemberDirectorySearchResult element per child. Adding a result
        /// here also sets that result's Results reference to this row, because both ends name the
        /// same relationship.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchResult")]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [XmlArray("Results")]
        [XmlArrayItem(ElementName="GetMemberDirectorySearchResult", Type=typeof(GetMemberDirectorySearchResult))]
        public EntityCollection<GetMemberDirectorySearchResult> Results
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberDirectorySearchResult>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchResult");
            }
            set
            {
                // A null collection is ignored. A non-null one, such as a deserialized
                // EntityCollection, is bound to this row through InitializeRelatedCollection
                // rather than copied item by item.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberDirectorySearchResult>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectorySearchRowResultsToGetMemberDirectorySearchResult", "GetMemberDirectorySearchResult", value);
                }
            }
        }

        #endregion
    }
}
