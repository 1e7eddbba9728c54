/*
 * Carries the parameters of a meeting quick-info request as an Entity Framework entity that can
 * also be sent as a data contract or through binary serialization. A caller builds it with the
 * static factory or by setting properties one at a time. Each setter compares the new value with
 * its backing field. Only on a change does it report the change before and after storing it, so
 * change tracking sees both states. InternalKey is the entity key and the one property whose value
 * check rejects null; the rest accept null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// IsReference=true makes the data contract serializer keep object identity, so one instance
    /// referenced twice is written once and read back as one object.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingQuickInfoInput")]
    public class GetMeetingQuickInfoInput : BusinessEntity
    {
        private string _InternalKey;
        private string _NavigationKey;

        private Nullable<Int64> _ProductID;

        private string _CurrencyCode;

        private string _MasterCustomerID;

        private Nullable<Int32> _SubCustomerID;

        /// <summary>
        /// ProductID and SubCustomerID are taken as non-nullable values, so an instance built here
        /// always has both set, while one made with new leaves them null. Every value goes through
        /// its setter, so building an instance raises the same change reports as editing one later.
        /// </summary>
        public static GetMeetingQuickInfoInput CreateGetMeetingQuickInfoInput(string InternalKey, string NavigationKey, global::System.Int64 ProductID, string CurrencyCode, string MasterCustomerID, global::System.Int32 SubCustomerID)
        {
            GetMeetingQuickInfoInput GetMeetingQuickInfoInput = new GetMeetingQuickInfoInput();
            GetMeetingQuickInfoInput.InternalKey = InternalKey;
            GetMeetingQuickInfoInput.NavigationKey = NavigationKey;
            GetMeetingQuickInfoInput.ProductID = ProductID;
            GetMeetingQuickInfoInput.CurrencyCode = CurrencyCode;
            GetMeetingQuickInfoInput.MasterCustomerID = MasterCustomerID;
            GetMeetingQuickInfoInput.SubCustomerID = SubCustomerID;
            return GetMeetingQuickInfoInput;
        }

        /// <summary>
        /// Marked as the entity key with IsNullable=false. SetValidValue with false throws on null,
        /// but only when null differs from the field. On a fresh instance the field already holds
        /// null, so assigning null there passes without any check.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents, not references, so reassigning an equal string
                // raises no change reports and stores nothing.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public string NavigationKey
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

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public Nullable<Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // This is a lifted comparison on Nullable: null against null counts as equal, and
                // null against 5 as different. So clearing an already empty ProductID does
                // nothing, while setting 5 on a new instance reports a change.
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public string CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public string MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public Nullable<Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }


    }
}
