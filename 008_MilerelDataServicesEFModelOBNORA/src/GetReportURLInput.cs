/*
 * Carries the parameters for looking up a report's URL as an Entity Framework entity keyed by
 * InternalKey, with a report name and an optional Boolean instance flag. Each setter skips an
 * equal value. Otherwise it reports the change before and after storing what
 * StructuralObject.SetValidValue returns. The factory sets all four properties through those
 * setters, starting with the key.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Imports
    
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    #endregion
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetReportURLInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetReportURLInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetReportURLInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="Instance">Initial value of the Instance property.</param>
        public static GetReportURLInput CreateGetReportURLInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Name, global::System.Boolean Instance)
        {
            // A fresh instance has null strings and a null Instance flag, so every non-null
            // argument below counts as a change and raises notifications.
            GetReportURLInput getReportURLInput = new GetReportURLInput();
            // A null key throws here, before Name or Instance are set.
            getReportURLInput.InternalKey = InternalKey;
            getReportURLInput.NavigationKey = NavigationKey;
            getReportURLInput.Name = Name;
            // The Boolean argument converts to Nullable<bool>, so factory-built objects always
            // carry true or false; null is possible only by setting Instance afterward.
            getReportURLInput.Instance = Instance;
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
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // With the flag false, SetValidValue throws on null instead of storing it, so
                    // the key stays non-null.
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
                if (_NavigationKey != value)
                {
                    // Changing is raised while the old navigation string is still stored, and
                    // changed only after the new one is in place.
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
                // Contents are compared, so re-assigning an identical report name such as "Sales"
                // raises no notifications.
                if (_Name != value)
                {
                    ReportPropertyChanging("Name");
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
        private global::System.String _Name;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> Instance
        {
            get
            {
                return _Instance;
            }
            set
            {
                // Null and false compare as different under the lifted operator, so going from
                // null to false is reported, while false to false is not.
                if (_Instance != value)
                {
                    ReportPropertyChanging("Instance");
                    // SetValidValue returns the nullable flag unchanged.
                    _Instance = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Instance");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Instance;

        #endregion
    }
}

#pragma warning restore 1591
