/*
 * Holds an order number together with a string of its line numbers, as an Entity Framework entity
 * keyed by InternalKey. Each setter skips an assignment equal to the current value; otherwise it
 * stores the value through StructuralObject.SetValidValue between a changing and a changed report.
 * The static factory fills a new instance through those setters in key, navigation, order and line
 * order.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderAndLineNumbers")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class OrderAndLineNumbers : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        private string _InternalKey;
        private string _NavigationKey;
        private string _OrderNumber;
        private string _OrderLineNumbers;
        /// <summary>
        /// Builds the entity from its four strings. Because each value goes through its setter, a
        /// null argument matches the fresh null field and is skipped without reaching
        /// SetValidValue.
        /// </summary>
        public static OrderAndLineNumbers CreateOrderAndLineNumbers(string InternalKey, string NavigationKey, string OrderNumber, string OrderLineNumbers)
        {
            OrderAndLineNumbers orderAndLineNumbers = new OrderAndLineNumbers();
            orderAndLineNumbers.InternalKey = InternalKey;
            orderAndLineNumbers.NavigationKey = NavigationKey;
            orderAndLineNumbers.OrderNumber = OrderNumber;
            orderAndLineNumbers.OrderLineNumbers = OrderLineNumbers;
            return orderAndLineNumbers;
        }
        /// <summary>
        /// Entity key, declared non-nullable in the model attribute.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if ((this._InternalKey != value))
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false asks SetValidValue to reject null. Replacing a key that holds
                    // a value with null therefore fails instead of storing it, while any non-null
                    // string is stored.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if ((this._NavigationKey != value))
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public string OrderNumber
        {
            get
            {
                return this._OrderNumber;
            }
            set
            {
                if ((this._OrderNumber != value))
                {
                    this.ReportPropertyChanging("OrderNumber");
                    this._OrderNumber = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrderNumber");
                }
            }
        }
        /// <summary>
        /// All line numbers sit in one nullable string, so their separator and format are whatever
        /// the caller supplies; this class neither splits nor checks them.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OrderLineNumbers
        {
            get
            {
                return this._OrderLineNumbers;
            }
            set
            {
                if ((this._OrderLineNumbers != value))
                {
                    this.ReportPropertyChanging("OrderLineNumbers");
                    this._OrderLineNumbers = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrderLineNumbers");
                }
            }
        }
    }
}
