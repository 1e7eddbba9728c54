/*
 * Carries the parameters of a report-URL request as an Entity Framework object-layer entity: a
 * required string key, an optional navigation key, a name string and a nullable flag. The static
 * factory assigns each argument through its setter, so a null key throws there and the bool
 * argument always becomes a non-null flag. Each setter skips an equal value; otherwise it reports
 * the change as pending, validates and stores the value, then reports it done. Attributes mark the
 * type for binary, data-contract and XML serialization.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetReportURLInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetReportURLInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetReportURLInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="name">Initial value of the Name property.</param>
        /// <param name="instance">Initial value of the Instance property.</param>
        public static GetReportURLInput CreateGetReportURLInput(global::System.String internalKey, global::System.String navigationKey, global::System.String name, global::System.Boolean instance)
        {
            // InternalKey is set first, so a null key throws before the other values are assigned.
            GetReportURLInput getReportURLInput = new GetReportURLInput();
            getReportURLInput.InternalKey = internalKey;
            getReportURLInput.NavigationKey = navigationKey;
            getReportURLInput.Name = name;
            getReportURLInput.Instance = instance;
            return getReportURLInput;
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
                // Null only on an instance made with new and never assigned.
                return _InternalKey;
            }
            set
            {
                // Strings compare by contents, so an equal key raises no notifications.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null, after the changing
                    // notification has been raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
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
                if (_NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true accepts null, so the navigation key can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                // An identical name is skipped with no notifications.
                if (_Name != value)
                {
                    this.ReportPropertyChanging("Name");
                    // Passing true lets null through, so this setter never throws.
                    _Name = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Name");
                }
            }
        }
        private global::System.String _Name;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? Instance
        {
            get
            {
                // Null when never assigned on an instance made with new; the factory always gives
                // it true or false.
                return _Instance;
            }
            set
            {
                // Lifted bool? comparison: null against false counts as a change, null against
                // null does not.
                if (_Instance != value)
                {
                    this.ReportPropertyChanging("Instance");
                    // SetValidValue returns a value-type argument unchanged.
                    _Instance = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Instance");
                }
            }
        }
        private global::System.Boolean? _Instance;

        #endregion
    }
}
