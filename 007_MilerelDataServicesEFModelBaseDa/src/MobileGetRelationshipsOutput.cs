/*
 * Holds one keyed result record, made of paging counts, a nullable success flag and a related
 * collection of MobileRelationship items, as an Entity Framework entity type exposed to
 * DataContract and XML serialization. The factory fills only the six scalars. The collection lives
 * with the relationship manager that the entity exposes through IEntityWithRelationships. Scalar
 * setters raise change notices only when the value differs and pass values through
 * StructuralObject.SetValidValue. InternalKey rejects null; every other scalar accepts it.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts

    #endregion

    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetRelationshipsOutput")]
    [global::System.Serializable()]
    public class MobileGetRelationshipsOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetRelationshipsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="TotalResults">Initial value of the TotalResults property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetRelationshipsOutput CreateMobileGetRelationshipsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 StartIndex, global::System.Int32 PageSize, global::System.Int32 TotalResults, global::System.Boolean operationResult)
        {
            // Only the scalars are set here. The Relationships collection is left for the caller
            // to fill after creation.
            MobileGetRelationshipsOutput mobileGetRelationshipsOutput = new MobileGetRelationshipsOutput();
            mobileGetRelationshipsOutput.InternalKey = InternalKey;
            mobileGetRelationshipsOutput.NavigationKey = NavigationKey;
            mobileGetRelationshipsOutput.StartIndex = StartIndex;
            mobileGetRelationshipsOutput.PageSize = PageSize;
            mobileGetRelationshipsOutput.TotalResults = TotalResults;
            // The bool argument widens to bool?, so a factory-built object has operationResult
            // true or false, never null, until the property is set again.
            mobileGetRelationshipsOutput.operationResult = operationResult;
            return mobileGetRelationshipsOutput;
        }
        #endregion
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            // The key is returned unchecked and is null on an object made with new and never
            // assigned.
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false means a null key throws here. The changing notice above has
                    // already run, and the stored key stays unchanged.
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                // Equal string content skips the block, so writing the same NavigationKey twice
                // raises one pair of notices at most.
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// Property that corresponds to the starting index for pagination through the list
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return this._StartIndex;
            }
            set
            {
                // Example: with StartIndex null, assigning 0 is reported because null != 0.
                // Assigning 0 again then does nothing.
                if (this._StartIndex != value)
                {
                    this.ReportPropertyChanging("StartIndex");
                    this._StartIndex = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StartIndex");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _StartIndex;
    
        /// <summary>
        /// Property that corresponds to the number of items per page
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> PageSize
        {
            get
            {
                return this._PageSize;
            }
            set
            {
                // PageSize is checked only for change. It is not compared with TotalResults or
                // with the size of Relationships.
                if (this._PageSize != value)
                {
                    this.ReportPropertyChanging("PageSize");
                    this._PageSize = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("PageSize");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _PageSize;
    
        /// <summary>
        /// Property that corresponds to the total number of results
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> TotalResults
        {
            get
            {
                return this._TotalResults;
            }
            set
            {
                // TotalResults accepts any int or null. Nothing here requires it to be at least
                // StartIndex plus the number of items returned.
                if (this._TotalResults != value)
                {
                    this.ReportPropertyChanging("TotalResults");
                    this._TotalResults = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("TotalResults");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _TotalResults;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return this._operationResult;
            }
            set
            {
                // The flag has three states: true, false and null. A move between any two of them
                // counts as a change and is reported.
                if (this._operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    this._operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Backing field for the flag, the only bool-typed member of the class.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetRelationshipsOutputRelationshipsToMobileRelationship", "MobileRelationship")]
        [global::System.Xml.Serialization.XmlArrayAttribute("Relationships")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MobileRelationship", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileRelationship))]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileRelationship> Relationships
        {
            // Each read asks the relationship manager for the collection bound to this
            // relationship and the MobileRelationship role, so the items live with the manager
            // rather than in a field here.
            get
            {
                // The two string literals are joined into one constant at compile time, giving the
                // namespace-qualified form of the relationship name in the attribute. The split is
                // only line wrapping and does not change the lookup.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileRelationship>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetRelationshipsOutputRelationshipsTo"+
                        "MobileRelationship", "MobileRelationship");
            }
            // Assigning passes the supplied collection to InitializeRelatedCollection under the
            // same relationship name and role, so later reads of Relationships go through that
            // binding.
            set
            {
                // A null value is ignored. Setting Relationships to null leaves the current items
                // related.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileRelationship>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetRelationshipsOutputRelationshipsTo"+
                            "MobileRelationship", "MobileRelationship", value);
                }
            }
        }
    
        #endregion
    
    }

    #endregion

    #region ComplexTypes

    #endregion
    
    #region Enums

    #endregion
}
