/*
 * Defines the list entity that groups sub-product rows: a string key, a nullable navigation string
 * and a nullable operationResult flag, plus two collections of GetMemberSubProductsOutput,
 * SpecialInterestGroups and Contributions. Each collection is the many end of a relationship whose
 * other end is the matching reference property on GetMemberSubProductsOutput. Adding a row to a
 * collection here and setting that row's reference therefore describe the same link. The scalar
 * setters follow the same compare, report, validate, report pattern as the row type, and the
 * factory fills them through those setters.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// IsReference=true lets a list and its rows, which point back to it, pass through the
    /// data-contract serializer without endless recursion.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberSubProductsOutputList")]
    public class GetMemberSubProductsOutputList : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new GetMemberSubProductsOutputList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMemberSubProductsOutputList CreateGetMemberSubProductsOutputList(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // operationResult arrives as a plain Boolean, so a list built here always holds true
            // or false; only a list from the parameterless constructor starts with null.
            GetMemberSubProductsOutputList getMemberSubProductsOutputList = new GetMemberSubProductsOutputList();
            getMemberSubProductsOutputList.InternalKey = InternalKey;
            getMemberSubProductsOutputList.NavigationKey = NavigationKey;
            getMemberSubProductsOutputList.operationResult = operationResult;
            return getMemberSubProductsOutputList;
        }

        #region Primitive Properties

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
                // As in the row type, null against a still-null key compares equal and skips the
                // SetValidValue null check. Changing a non-null key to null throws a
                // ConstraintException after ReportPropertyChanging has fired.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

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

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted comparison: going from null to false counts as a change and fires both
                // reports, while false to false fires none.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// XmlArray and XmlArrayItem make the XML serializer write this collection as a
        /// SpecialInterestGroups element holding GetMemberSubProductsOutput elements. The rows'
        /// XmlIgnore back-reference keeps that output from looping.
        /// </summary>
        [XmlArray("SpecialInterestGroups")]
        [XmlArrayItem(typeof(GetMemberSubProductsOutput), ElementName="GetMemberSubProductsOutput")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutput")]
        public EntityCollection<GetMemberSubProductsOutput> SpecialInterestGroups
        {
            get
            {
                // Returns the relationship manager's collection for this relationship name and
                // role. Rows added to or removed from it have their SpecialInterestGroups
                // reference kept in step. The strings must match those in
                // GetMemberSubProductsOutput.SpecialInterestGroups.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberSubProductsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutput");
            }
            set
            {
                // Null is ignored. A non-null collection is handed to InitializeRelatedCollection,
                // as when the data-contract serializer sets this DataMember during
                // deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberSubProductsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutput", value);
                }
            }
        }

        /// <summary>
        /// Separate relationship from SpecialInterestGroups, serialized under its own Contributions
        /// element, so membership in one collection says nothing about the other.
        /// </summary>
        [XmlArray("Contributions")]
        [XmlArrayItem(typeof(GetMemberSubProductsOutput), ElementName="GetMemberSubProductsOutput")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutput")]
        public EntityCollection<GetMemberSubProductsOutput> Contributions
        {
            get
            {
                // Keyed by the Contributions relationship name, which must stay identical to the
                // name used in GetMemberSubProductsOutput.Contributions.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberSubProductsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutput");
            }
            set
            {
                // Same null guard as SpecialInterestGroups.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberSubProductsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutput", value);
                }
            }
        }

        #endregion

    }
}
