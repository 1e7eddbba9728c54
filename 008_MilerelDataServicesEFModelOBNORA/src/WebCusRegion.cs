/*
 * Holds one row as an entity type whose key is made of two strings, Customerid and Regioncode,
 * together with two nullable dates and two descriptive strings. The factory takes non-nullable
 * DateTime values and assigns every property through its setter, so an instance it builds always
 * has both dates set and both key parts checked for null. Each setter compares first and reports
 * the change before and after storing the value returned by StructuralObject.SetValidValue. Unlike
 * the create input, StartDate here is a date, not text.
 */
using System;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Paging;
using Milerel.DataServices.Common.Sorting;
using Milerel.DataServices.Common.Filtering;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Validation;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebCusRegion")]
    [Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class WebCusRegion : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebCusRegion object.
        /// </summary>
        /// <param name="Customerid">Initial value of the Customerid property.</param>
        /// <param name="Regioncode">Initial value of the Regioncode property.</param>
        /// <param name="Enddate">Initial value of the Enddate property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="RegionText">Initial value of the RegionText property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        public static WebCusRegion CreateWebCusRegion(global::System.String Customerid, global::System.String Regioncode, global::System.DateTime Enddate, global::System.String Name, global::System.String RegionText, global::System.DateTime StartDate)
        {
            // All backing fields start null, so both date properties read null until they are
            // assigned.
            WebCusRegion webCusRegion = new WebCusRegion();
            // Customerid and Regioncode are both marked as key properties, so the two together
            // identify an instance and neither accepts null once it has been set.
            webCusRegion.Customerid = Customerid;
            webCusRegion.Regioncode = Regioncode;
            // DateTime converts implicitly to DateTime?, so even default(DateTime) counts as a
            // change from null and is stored.
            webCusRegion.Enddate = Enddate;
            webCusRegion.Name = Name;
            webCusRegion.RegionText = RegionText;
            // Dates are stored as passed, with no check that StartDate is earlier than Enddate.
            webCusRegion.StartDate = StartDate;
            return webCusRegion;
        }
        #endregion
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Customerid
        {
            get
            {
                return _Customerid;
            }
            set
            {
                // String comparison is by content, so reassigning the same customer text raises no
                // notifications.
                if (_Customerid != value)
                {
                    this.ReportPropertyChanging("Customerid");
                    // With false as the null flag, SetValidValue throws a ConstraintException on
                    // null, so setting a set key part back to null fails.
                    _Customerid = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("Customerid");
                }
            }
        }
        private global::System.String _Customerid;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Regioncode
        {
            get
            {
                return _Regioncode;
            }
            set
            {
                if (_Regioncode != value)
                {
                    this.ReportPropertyChanging("Regioncode");
                    // Regioncode gets the same non-null rule as Customerid because it is the
                    // second part of the same key.
                    _Regioncode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("Regioncode");
                }
            }
        }
        private global::System.String _Regioncode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> Enddate
        {
            get
            {
                return _Enddate;
            }
            set
            {
                // For two non-null values, DateTime != compares only ticks, so a Utc and a Local
                // value with equal ticks count as unchanged and the new Kind is not stored.
                if (_Enddate != value)
                {
                    this.ReportPropertyChanging("Enddate");
                    // This nullable overload returns the date as given, so null clears Enddate
                    // without an exception.
                    _Enddate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Enddate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _Enddate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                if (_Name != value)
                {
                    this.ReportPropertyChanging("Name");
                    // Name accepts null; true as the second argument turns off the null check.
                    _Name = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Name");
                }
            }
        }
        private global::System.String _Name;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RegionText
        {
            get
            {
                return _RegionText;
            }
            set
            {
                if (_RegionText != value)
                {
                    this.ReportPropertyChanging("RegionText");
                    // RegionText is stored separately from Regioncode; nothing here derives one
                    // from the other.
                    _RegionText = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RegionText");
                }
            }
        }
        private global::System.String _RegionText;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                if (_StartDate != value)
                {
                    this.ReportPropertyChanging("StartDate");
                    // StartDate follows the same nullable-date rules as Enddate: null clears it,
                    // and a value with equal ticks is not stored.
                    _StartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StartDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _StartDate;

        #endregion
    }
}
