/*
 * Carries four scalar values as an Entity Framework entity: a required string key, an optional
 * NavigationKey string, a plain bool Success and a nullable operationResult flag.
 * CreateTransferCartOutput fills them through the public setters, so construction goes through the
 * same null check and change notifications as later edits. Each setter compares the new value with
 * the stored one. Only when they differ does it write the field between ReportPropertyChanging and
 * ReportPropertyChanged, so the change tracker sees the old and new values. No related entities
 * are declared.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="TransferCartOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class TransferCartOutput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new TransferCartOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static TransferCartOutput CreateTransferCartOutput(System.String InternalKey, System.String NavigationKey, System.Boolean Success, System.Boolean operationResult)
        {
            // Values go through the setters rather than the fields, so a null InternalKey throws a
            // ConstraintException at the first assignment and no object is returned.
            TransferCartOutput transferCartOutput = new TransferCartOutput();
            transferCartOutput.InternalKey = InternalKey;
            transferCartOutput.NavigationKey = NavigationKey;
            transferCartOutput.Success = Success;
            // The bool argument converts implicitly to the bool? property, so an object made here
            // never has a null operationResult; passing false stores false, not null.
            transferCartOutput.operationResult = operationResult;
            return transferCartOutput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents, so reassigning an equal string raises no
                // notifications and does not mark the entity modified.
                if (_InternalKey != value)
                {
                    // The tracker captures the original value during ReportPropertyChanging, so
                    // that call has to come before the field write and ReportPropertyChanged after
                    // it.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null with a ConstraintException,
                    // which keeps the entity key non-null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Defaults are null, null, false and null, so a default-constructed object reads Success
        /// as false but operationResult as unset.
        /// </summary>
        private System.String _InternalKey;
        private string _NavigationKey;
        private bool _Success;
        private bool? _operationResult;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.String NavigationKey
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
                    // Passing true lets NavigationKey be cleared to null; going from a non-null
                    // string to null still counts as a change.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public System.Boolean Success
        {
            get
            {
                return _Success;
            }
            set
            {
                // Success is a plain bool, so setting false on a new object does nothing: the
                // field already holds false.
                if (_Success != value)
                {
                    ReportPropertyChanging("Success");
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Boolean? operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted != treats null and false as different: null to false raises both
                // notifications, null to null raises none.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
    
        #endregion 
    
        #region Navigation Properties
	        	
        #endregion
	
	}
}
