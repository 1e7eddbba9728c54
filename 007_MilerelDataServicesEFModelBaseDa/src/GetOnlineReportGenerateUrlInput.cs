/*
 * Defines an Entity Framework entity carrying the input for a report URL request: a string key, a
 * navigation string, ReportName, Status, ReportType, and a collection of
 * GetOnlineReportGenerateUrlParam children under Params. The scalar setters skip equal values and
 * otherwise bracket a SetValidValue store with change reports. Only the key setter passes false to
 * SetValidValue and so rejects null. Params is the many end of a relationship held by the
 * relationship manager, so parameters are added to the collection rather than kept in a field. The
 * factory sets all five scalars through their setters.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetOnlineReportGenerateUrlInput")]
    public class GetOnlineReportGenerateUrlInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new GetOnlineReportGenerateUrlInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ReportName">Initial value of the ReportName property.</param>
        /// <param name="Status">Initial value of the Status property.</param>
        /// <param name="ReportType">Initial value of the ReportType property.</param>
        public static GetOnlineReportGenerateUrlInput CreateGetOnlineReportGenerateUrlInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ReportName, global::System.String Status, global::System.String ReportType)
        {
            // Every argument is a string, so unlike the output types the factory can pass null for
            // any field. For InternalKey, a null on this fresh object compares equal to the empty
            // field and stays null without a check.
            GetOnlineReportGenerateUrlInput getOnlineReportGenerateUrlInput = new GetOnlineReportGenerateUrlInput();
            getOnlineReportGenerateUrlInput.InternalKey = InternalKey;
            getOnlineReportGenerateUrlInput.NavigationKey = NavigationKey;
            getOnlineReportGenerateUrlInput.ReportName = ReportName;
            getOnlineReportGenerateUrlInput.Status = Status;
            getOnlineReportGenerateUrlInput.ReportType = ReportType;
            return getOnlineReportGenerateUrlInput;
        }

        #region Primitive Properties

        /// <summary>
        /// Entity key; its setter throws a ConstraintException only when a non-null key is changed
        /// to null, since null over null never reaches SetValidValue.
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
        public global::System.String ReportName
        {
            get
            {
                return _ReportName;
            }
            set
            {
                if (_ReportName != value)
                {
                    ReportPropertyChanging("ReportName");
                    _ReportName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReportName");
                }
            }
        }
        private global::System.String _ReportName;

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Status
        {
            get
            {
                return _Status;
            }
            set
            {
                // String != is ordinal and case-sensitive, so changing "a" to "A" counts as a
                // change and fires both reports.
                if (_Status != value)
                {
                    ReportPropertyChanging("Status");
                    _Status = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Status");
                }
            }
        }
        private global::System.String _Status;

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String ReportType
        {
            get
            {
                return _ReportType;
            }
            set
            {
                if (_ReportType != value)
                {
                    ReportPropertyChanging("ReportType");
                    _ReportType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReportType");
                }
            }
        }
        private global::System.String _ReportType;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// XmlArray and XmlArrayItem write this collection as a Params element holding
        /// GetOnlineReportGenerateUrlParam elements.
        /// </summary>
        [XmlArray("Params")]
        [XmlArrayItem(typeof(GetOnlineReportGenerateUrlParam), ElementName="GetOnlineReportGenerateUrlParam")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlParam")]
        public EntityCollection<GetOnlineReportGenerateUrlParam> Params
        {
            get
            {
                // The relationship name passed here is the attribute's namespace and relationship
                // name joined with a dot. It must stay identical to that pair, or the manager
                // looks up a different relationship.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetOnlineReportGenerateUrlParam>("Milerel.DataServices.EF.Model.Base.DataModel.GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlParam");
            }
            set
            {
                // Null is ignored. A non-null collection goes to InitializeRelatedCollection, as
                // when the data-contract serializer sets this DataMember.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetOnlineReportGenerateUrlParam>("Milerel.DataServices.EF.Model.Base.DataModel.GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlParam", value);
                }
            }
        }

        #endregion

    }
}
