/*
 * Holds the outcome of an authorization call as an Entity Framework entity whose key is
 * InternalKey, with a navigation string and two nullable flags. The static factory builds an
 * instance by passing each argument through the public setters, so new objects go through the same
 * change reporting and null checks as later edits. Every setter first compares the incoming value
 * with its backing field. Only when the value differs does it report the pending change, validate
 * and store the value, and then report completion, in that order.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// Serializable allows binary serialization. IsReference on the data contract makes
    /// DataContractSerializer write a shared instance once and refer back to it, so object graphs
    /// that contain cycles can still be serialized.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AuthorizeMilerelUserOutput")]
    public class AuthorizeMilerelUserOutput : BusinessEntity
    {
        #region Factory Method
    
    	///<summary>
    	/// Create a new EF Object
    	///</summary>
    	public static AuthorizeMilerelUserOutput CreateAuthorizeMilerelUserOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.Boolean operationResult)
    	{
    	    AuthorizeMilerelUserOutput AuthorizeMilerelUserOutput = new AuthorizeMilerelUserOutput();
            // _InternalKey starts null, so passing null here makes the setter's inequality test
            // false. The non-nullable check is then skipped, and the key stays null without an
            // exception.
            AuthorizeMilerelUserOutput.InternalKey = InternalKey;
            AuthorizeMilerelUserOutput.NavigationKey = NavigationKey;
            // The Boolean arguments convert implicitly to the nullable properties, so an instance
            // built by this factory never has Success or operationResult set to null; only a later
            // assignment can clear them.
            AuthorizeMilerelUserOutput.Success = Success;
            AuthorizeMilerelUserOutput.operationResult = operationResult;
    	    return AuthorizeMilerelUserOutput;
        }
        #endregion
        #region Primitive Properties
    
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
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
                    // The change is reported before the value is validated. When SetValidValue
                    // rejects a null key with a ConstraintException, the changing notice has
                    // already gone out, but the field and the changed notice are left untouched.
                    // This literal must match the property name exactly.
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> Success
        {
            get
            {
                return _Success;
            }
            set
            {
                if (_Success != value)
                {
                    ReportPropertyChanging("Success");
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                }
            }
        }
        private Nullable<global::System.Boolean> _Success;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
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
        #region Complex Properties

        #endregion
        #region Navigation Properties

        #endregion
    }
}
