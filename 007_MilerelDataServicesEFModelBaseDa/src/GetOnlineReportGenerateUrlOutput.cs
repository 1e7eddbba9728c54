/*
 * Defines an Entity Framework entity holding the result of a report URL request: a string key, a
 * navigation string, the Url string and a nullable operationResult flag. It declares no navigation
 * properties, so it carries no relationship links to other entities. Each setter skips an
 * unchanged value and otherwise wraps a SetValidValue store in change reports. The factory fills
 * all four properties through those setters.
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
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetOnlineReportGenerateUrlOutput")]
    public class GetOnlineReportGenerateUrlOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new GetOnlineReportGenerateUrlOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Url">Initial value of the Url property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetOnlineReportGenerateUrlOutput CreateGetOnlineReportGenerateUrlOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Url, global::System.Boolean operationResult)
        {
            // Url may be null and is accepted. operationResult comes in as a plain Boolean, so an
            // object from this factory always has true or false, while one from the parameterless
            // constructor starts with null.
            GetOnlineReportGenerateUrlOutput getOnlineReportGenerateUrlOutput = new GetOnlineReportGenerateUrlOutput();
            getOnlineReportGenerateUrlOutput.InternalKey = InternalKey;
            getOnlineReportGenerateUrlOutput.NavigationKey = NavigationKey;
            getOnlineReportGenerateUrlOutput.Url = Url;
            getOnlineReportGenerateUrlOutput.operationResult = operationResult;
            return getOnlineReportGenerateUrlOutput;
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
                // On a new object a null key equals the empty field, so the check below never
                // runs. Changing an existing key to null makes SetValidValue throw a
                // ConstraintException after ReportPropertyChanging has been raised.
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
        public global::System.String Url
        {
            get
            {
                return _Url;
            }
            set
            {
                if (_Url != value)
                {
                    ReportPropertyChanging("Url");
                    // Passing true to SetValidValue lets Url be cleared to null, and the clearing
                    // is reported like any other change.
                    _Url = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Url");
                }
            }
        }
        private global::System.String _Url;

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
                // Lifted comparison: going from null to true fires both reports, while true to
                // true fires none.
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

    }
}
