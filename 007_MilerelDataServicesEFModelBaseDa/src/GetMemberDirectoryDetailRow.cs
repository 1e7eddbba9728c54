/*
 * Models one row of directory detail output, sitting between a GetMemberDirectoryDetailSection
 * above it and a collection of GetMemberDirectoryDetailResult entries below it. Downward, Results
 * is a collection that XML output writes as a Results array. Upward, Rows is a single reference to
 * the owning section and is left out of XML. Both links are resolved by relationship name on every
 * access rather than kept in fields. Together with the output and result types alongside, a
 * response reads as output, then sections, then rows, then results.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectoryDetailRow")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class GetMemberDirectoryDetailRow : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMemberDirectoryDetailRow object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        public static GetMemberDirectoryDetailRow CreateGetMemberDirectoryDetailRow(global::System.String internalKey, global::System.String navigationKey)
        {
            // Only the two keys are set here; a row has no other scalar data, and its content
            // lives in Results.
            GetMemberDirectoryDetailRow getMemberDirectoryDetailRow = new GetMemberDirectoryDetailRow();
            getMemberDirectoryDetailRow.InternalKey = internalKey;
            getMemberDirectoryDetailRow.NavigationKey = navigationKey;
            return getMemberDirectoryDetailRow;
        }
        #endregion
        #region Simple Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // An equal key skips the update, so reassigning it raises no change reports.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // false rejects null for the key; SetValidValue throws after the Changing
                    // report, and the field keeps its old value.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // true lets NavigationKey be null, so clearing it raises the usual reports
                    // without an exception.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArray("Results"),
         global::System.Xml.Serialization.XmlArrayItem(ElementName="GetMemberDirectoryDetailResult", Type=typeof(GetMemberDirectoryDetailResult)),
         global::System.Runtime.Serialization.DataMemberAttribute(), 
         global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailResult")]
        public global::System.Data.Objects.DataClasses.EntityCollection<GetMemberDirectoryDetailResult> Results
        {
            get
            {
                // Uses the same relationship name as GetMemberDirectoryDetailResult.Results and
                // reads the result end. Adding a result here relates that result back to this row.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberDirectoryDetailResult>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailResult");
            }
            set
            {
                // A null collection is ignored, so the existing results stay attached; a non-null
                // one is attached through InitializeRelatedCollection.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberDirectoryDetailResult>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailResult", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnore,
         global::System.Runtime.Serialization.DataMemberAttribute(), 
         global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailSection")]
        public GetMemberDirectoryDetailSection Rows
        {
            get
            {
                // Despite its name, Rows returns the single owning section, not a set of rows.
                // Value is null until the row is attached to a section.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailSection>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailSection").Value;
            }
            // Assigning a section ties this row to it through the section-to-row association, and
            // assigning null removes the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailSection>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailSection").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(),
         global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<GetMemberDirectoryDetailSection> RowsReference
        {
            get
            {
                // Returns the reference wrapper for the section end, giving access to loading and
                // attaching that the Rows property does not expose.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailSection>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailSection");
            }
            set
            {
                // Null is skipped, so this setter never detaches the section; a non-null reference
                // is attached with InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectoryDetailSection>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailSection", value);
                }
            }
        }

        #endregion

    }

    #endregion

    
}

#pragma warning restore 1591
