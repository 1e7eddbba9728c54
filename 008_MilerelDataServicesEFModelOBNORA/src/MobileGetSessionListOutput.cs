/*
 * Defines an Entity Framework entity with a string key, an optional string, two optional flags,
 * three optional 32-bit counts and a collection of related MobileSession entities reached through
 * a named relationship. The static factory runs every scalar argument through its setter. Each
 * setter skips equal values, reports the change as starting, stores through
 * StructuralObject.SetValidValue and reports it as finished. The counts are stored independently:
 * nothing here keeps PageSize, StartIndex and TotalResults consistent with each other or with the
 * size of the collection. The class attributes enable data contract, XML and binary serialization,
 * with the collection written as a named XML array.
 */
using System;
using System.Data.EntityClient;
using System.Data.Objects.DataClasses;
using System.Data.Objects;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract (IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetSessionListOutput")]
    public class MobileGetSessionListOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetSessionListOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NoDataFound">Initial value of the NoDataFound property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="TotalResults">Initial value of the TotalResults property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetSessionListOutput CreateMobileGetSessionListOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean NoDataFound, global::System.Int32 PageSize, global::System.Int32 StartIndex, global::System.Int32 TotalResults, global::System.Boolean operationResult)
        {
            // The factory parameters are non-nullable, so an instance built here always has
            // NoDataFound, PageSize, StartIndex, TotalResults and operationResult set. For example
            // PageSize 10, StartIndex 20 and TotalResults 25 are stored exactly as given, even
            // though they need not agree with the collection's item count.
            MobileGetSessionListOutput mobileGetSessionListOutput = new MobileGetSessionListOutput();
            // On a fresh object the key field is null, so a null argument fails the compare and
            // leaves the key null without reaching SetValidValue.
            mobileGetSessionListOutput.InternalKey = InternalKey;
            mobileGetSessionListOutput.NavigationKey = NavigationKey;
            mobileGetSessionListOutput.NoDataFound = NoDataFound;
            mobileGetSessionListOutput.PageSize = PageSize;
            mobileGetSessionListOutput.StartIndex = StartIndex;
            mobileGetSessionListOutput.TotalResults = TotalResults;
            mobileGetSessionListOutput.operationResult = operationResult;
            return mobileGetSessionListOutput;
        }
        #endregion
        #region Primitive Properties
    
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False tells SetValidValue the key may not be null. A null assignment over an
                    // existing key throws ConstraintException here, after ReportPropertyChanging
                    // has run but before ReportPropertyChanged.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                // String inequality compares contents, so re-assigning the same text from another
                // string instance raises no notifications.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> NoDataFound
        {
            get
            {
                return _NoDataFound;
            }
            set
            {
                if (_NoDataFound != value)
                {
                    ReportPropertyChanging("NoDataFound");
                    _NoDataFound = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NoDataFound");
                }
            }
        }
        private Nullable<global::System.Boolean> _NoDataFound;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                // Nullable comparison counts null and 0 as different, so moving PageSize from 0 to
                // null is reported, while null to null is skipped.
                if (_PageSize != value)
                {
                    ReportPropertyChanging("PageSize");
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                }
            }
        }
        private Nullable<global::System.Int32> _PageSize;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                if (_StartIndex != value)
                {
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true), DataMemberAttribute()]
        public Nullable<global::System.Int32> TotalResults
        {
            get
            {
                return _TotalResults;
            }
            set
            {
                // TotalResults takes any int, including values below PageSize or StartIndex; no
                // setter cross-checks them.
                if (_TotalResults != value)
                {
                    ReportPropertyChanging("TotalResults");
                    _TotalResults = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalResults");
                }
            }
        }
        private Nullable<global::System.Int32> _TotalResults;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true), DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Setting operationResult to false after true is reported as a change. Setting
                // true again when it already holds true raises nothing, so listeners see only
                // transitions.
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
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute(ElementName="MobileSession", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSession))]
        [XmlArray("SessionList")]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetSessionListOutputSessionListToMobileSession", "MobileSession")]
        [SoapIgnore()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSession> SessionList
        {
            get
            {
                // The qualified relationship name and the MobileSession role must match the
                // association in the EDM model. The list comes from the relationship manager on
                // every read, so there is no backing field to keep in step.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionListOutputSessionListToMobileSession", "MobileSession");
            }
            set
            {
                // Null is ignored and the existing collection stays. A non-null collection is
                // given to the relationship manager as the one for the MobileSession role, and the
                // getter's name and role strings must be kept identical to these.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionListOutputSessionListToMobileSession", "MobileSession", value);
                }
            }
        }
        #endregion
    }
    
    #endregion
    
}
