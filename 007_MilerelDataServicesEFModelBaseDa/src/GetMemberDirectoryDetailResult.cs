/*
 * Represents one named value in a row of directory detail output, carrying ResultName, ResultValue
 * and ColumnName with the two keys, and pointing back to its GetMemberDirectoryDetailRow. The link
 * to the row uses the relationship name also found on GetMemberDirectoryDetailRow.Results, so the
 * row's collection and this object's Results property are the two ends of one association. XML
 * serialization skips the back-reference, while the data contract keeps it and relies on
 * IsReference=true to write the shared row once. Every scalar is validated and change-reported
 * through its setter, and the factory goes through those setters too.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectoryDetailResult")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class GetMemberDirectoryDetailResult : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMemberDirectoryDetailResult object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="resultName">Initial value of the ResultName property.</param>
        /// <param name="resultValue">Initial value of the ResultValue property.</param>
        /// <param name="columnName">Initial value of the ColumnName property.</param>
        public static GetMemberDirectoryDetailResult CreateGetMemberDirectoryDetailResult(global::System.String internalKey, global::System.String navigationKey, global::System.String resultName, global::System.String resultValue, global::System.String columnName)
        {
            // Only internalKey falls under a null rule; resultName, resultValue and columnName may
            // all be null. None is checked against another, so ColumnName need not relate to
            // ResultName.
            GetMemberDirectoryDetailResult getMemberDirectoryDetailResult = new GetMemberDirectoryDetailResult();
            getMemberDirectoryDetailResult.InternalKey = internalKey;
            getMemberDirectoryDetailResult.NavigationKey = navigationKey;
            getMemberDirectoryDetailResult.ResultName = resultName;
            getMemberDirectoryDetailResult.ResultValue = resultValue;
            getMemberDirectoryDetailResult.ColumnName = columnName;
            return getMemberDirectoryDetailResult;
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
                // The body runs only when the key really changes, so the partial hooks and change
                // reports fire once per distinct value. Setting "A", "A" and then "B" produces two
                // updates, not three.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // false makes null invalid for the entity key. On null, the exception comes
                    // after the Changing report and before the field write, so the old key stays.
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnResultNameChanging(value);
                    ReportPropertyChanging("ResultName");
                    // ResultName, ResultValue and ColumnName all pass true, so each may hold null.
                    // Each is compared and stored independently of the others.
                    _ResultName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResultName");
                    OnResultNameChanged();
                }
            }
        }
        private global::System.String _ResultName;
        partial void OnResultNameChanging(global::System.String value);
        partial void OnResultNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnResultValueChanging(value);
                    ReportPropertyChanging("ResultValue");
                    // ResultValue is stored as a string whatever the column holds; no parsing into
                    // numbers or dates happens in this type.
                    _ResultValue = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResultValue");
                    OnResultValueChanged();
                }
            }
        }
        private global::System.String _ResultValue;
        partial void OnResultValueChanging(global::System.String value);
        partial void OnResultValueChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnColumnNameChanging(value);
                    ReportPropertyChanging("ColumnName");
                    // ColumnName goes through the same checks as the other nullable strings, and
                    // changing it leaves ResultName and ResultValue untouched.
                    _ColumnName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ColumnName");
                    OnColumnNameChanged();
                }
            }
        }
        private global::System.String _ColumnName;
        partial void OnColumnNameChanging(global::System.String value);
        partial void OnColumnNameChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnore,
         global::System.Runtime.Serialization.DataMemberAttribute(), 
         global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailRow")]
        public GetMemberDirectoryDetailRow Results
        {
            get
            {
                // Value is null while this result is not related to any row.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailRow>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailRow").Value;
            }
            // Setting a row here places this result in that row's Results collection, and null
            // detaches it. The role named is the row end of the association.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailRow>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailRow").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(),
         global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<GetMemberDirectoryDetailRow> ResultsReference
        {
            get
            {
                // Returns the EntityReference for the row end, giving access to loading and
                // attaching that the plain Results property does not expose. Browsable(false)
                // hides it from design-time grids.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailRow>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailRow");
            }
            set
            {
                // Null is skipped, so this setter cannot detach the row; detaching has to go
                // through Results.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectoryDetailRow>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailRowResultsToGetMemberDirectoryDetailResult", "GetMemberDirectoryDetailRow", value);
                }
            }
        }

        #endregion

    }

    #endregion

    
}

#pragma warning restore 1591
