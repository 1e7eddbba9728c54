/*
 * Defines the parent Entity Framework entity that owns a collection of GetZipLinkedChaptersOutput
 * entries through ProductList. It also holds a non-null string key, an optional NavigationKey and
 * a nullable operationResult flag. Its scalar setters follow the same sequence as the child type:
 * compare, call the Changing hook, raise the changing notification, validate and store, raise the
 * changed notification, call the Changed hook. ProductList is the collection end of the
 * relationship the child reaches through its own ProductList reference, so a link made on either
 * side appears on both.
 */
using Milerel.DataServices.Common.Interfaces;
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetZipLinkedChaptersOutputList")]
    [SerializableAttribute()]
    [DataContractAttribute(IsReference=true)]
    public partial class GetZipLinkedChaptersOutputList : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetZipLinkedChaptersOutputList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetZipLinkedChaptersOutputList CreateGetZipLinkedChaptersOutputList(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // Fields start null. The bool argument becomes a non-null Nullable<bool>, so the
            // factory always sets operationResult: passing false stores false and does not leave
            // the flag unset.
            GetZipLinkedChaptersOutputList getZipLinkedChaptersOutputList = new GetZipLinkedChaptersOutputList();
            getZipLinkedChaptersOutputList.InternalKey = InternalKey;
            getZipLinkedChaptersOutputList.NavigationKey = NavigationKey;
            getZipLinkedChaptersOutputList.operationResult = operationResult;
            return getZipLinkedChaptersOutputList;
        }
        #endregion
        #region SimpleProperties
        /// <summary>
        /// No Metadata Documentation available.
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
                // Equal strings skip the whole sequence. A null key on a fresh object also matches
                // the null field and is skipped before the null check.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false forbids null, so replacing a non-null key with null throws
                    // here, after the changing notification has already been raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted comparison treats null, true and false as three distinct states, so
                // moving from false to null counts as a change and raises notifications.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion
    
        #region NavigationProperties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayAttribute("ProductList")]
        [XmlArrayItemAttribute("GetZipLinkedChaptersOutput", typeof(Milerel.DataServices.EF.Model.Base.DataModel.GetZipLinkedChaptersOutput))]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutput")]
        public EntityCollection<GetZipLinkedChaptersOutput> ProductList
        {
            get
            {
                // Returns the live EntityCollection rather than a copy. Adding a child to it sets
                // that child's ProductList reference to this list, and XmlArray writes each child
                // as a GetZipLinkedChaptersOutput element.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetZipLinkedChaptersOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutput");
            }
            set
            {
                // A null assignment is ignored, so the existing collection stays in place. A
                // non-null collection is attached through InitializeRelatedCollection, which is
                // what DataContract deserialization of this DataMember calls.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetZipLinkedChaptersOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutput", value);
                }
            }
        }
        #endregion
    }
}
