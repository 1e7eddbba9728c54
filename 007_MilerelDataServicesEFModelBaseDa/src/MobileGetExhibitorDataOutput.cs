/*
 * Holds the result of one request as an Entity Framework entity: a required string key,
 * InternalKey, nullable flags and access-time values, and a collection of
 * MobileGetExhibitorDataClass items. Scalars are written through setters that ignore unchanged
 * values, report the change before and after the write, and pass the value through
 * StructuralObject.SetValidValue; the factory fills them through those setters. The collection
 * lives in the relationship manager and is the other end of each item's ExhibitorList reference,
 * so adding an item to it also gives that item this object as its parent.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetExhibitorDataOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileGetExhibitorDataOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileGetExhibitorDataOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NoDataFound">Initial value of the NoDataFound property.</param>
        /// <param name="StrAccessDateTime">Initial value of the StrAccessDateTime property.</param>
        /// <param name="AccessDateTime">Initial value of the AccessDateTime property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetExhibitorDataOutput CreateMobileGetExhibitorDataOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean NoDataFound, global::System.String StrAccessDateTime, global::System.DateTime AccessDateTime, global::System.Boolean operationResult)
        {
            // NoDataFound, AccessDateTime and operationResult arrive as non-nullable values, so an
            // object from this factory always has them set. For example, passing false for
            // NoDataFound compares null against false, finds a change and stores false rather than
            // null.
            MobileGetExhibitorDataOutput mobileGetExhibitorDataOutput = new MobileGetExhibitorDataOutput();
            // A null InternalKey matches the fresh null field and so skips validation; the object
            // comes back with a null key.
            mobileGetExhibitorDataOutput.InternalKey = InternalKey;
            mobileGetExhibitorDataOutput.NavigationKey = NavigationKey;
            mobileGetExhibitorDataOutput.NoDataFound = NoDataFound;
            // StrAccessDateTime and AccessDateTime are filled from separate arguments with no
            // conversion here, so the factory accepts a string that does not match the DateTime.
            mobileGetExhibitorDataOutput.StrAccessDateTime = StrAccessDateTime;
            mobileGetExhibitorDataOutput.AccessDateTime = AccessDateTime;
            mobileGetExhibitorDataOutput.operationResult = operationResult;
            return mobileGetExhibitorDataOutput;
        }

        #endregion

        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get { return _InternalKey; }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws on null, but only after
                    // ReportPropertyChanging has run. The field keeps its previous key and
                    // ReportPropertyChanged is skipped.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get { return _NavigationKey; }
            set
            {
                // NavigationKey is nullable, so assigning null clears it with the usual pair of
                // reports; equal text raises nothing.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> NoDataFound
        {
            get { return _NoDataFound; }
            set
            {
                // NoDataFound has three states: null, true and false. The lifted comparison treats
                // null and false as different, so moving from null to false raises both reports.
                if (_NoDataFound != value)
                {
                    ReportPropertyChanging("NoDataFound");
                    _NoDataFound = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NoDataFound");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _NoDataFound;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String StrAccessDateTime
        {
            get { return _StrAccessDateTime; }
            set
            {
                // Setting the string form never updates AccessDateTime, and the setter below does
                // not update this string either.
                if (_StrAccessDateTime != value)
                {
                    ReportPropertyChanging("StrAccessDateTime");
                    _StrAccessDateTime = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StrAccessDateTime");
                }
            }
        }
        private global::System.String _StrAccessDateTime;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> AccessDateTime
        {
            get { return _AccessDateTime; }
            set
            {
                // DateTime equality ignores Kind, so the same instant with another Kind is treated
                // as unchanged and the old Kind is kept.
                if (_AccessDateTime != value)
                {
                    ReportPropertyChanging("AccessDateTime");
                    _AccessDateTime = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AccessDateTime");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _AccessDateTime;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get { return _operationResult; }
            set
            {
                // operationResult is independent of NoDataFound; this class allows any
                // combination, including both true.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// This is the last scalar field; the collection below has no field of its own.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("ExhibitorList")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MobileGetExhibitorDataClass", Type=typeof(MobileGetExhibitorDataClass))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataClass")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileGetExhibitorDataClass> ExhibitorList
        {
            // The list is not a field. The getter asks the relationship manager for the
            // MobileGetExhibitorDataClass end of the relationship whose name each item's
            // ExhibitorList reference also uses, so the two views stay consistent.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataClass");
            }
            // Assigning null is ignored and keeps the current collection; a non-null value goes to
            // InitializeRelatedCollection, and the DataMember attribute lets data-contract
            // deserialization use this path. XmlSerializer writes the items as
            // MobileGetExhibitorDataClass elements inside an ExhibitorList element.
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataClass", value);
                }
            }
        }

        #endregion

    }
    
    #endregion

    
}
