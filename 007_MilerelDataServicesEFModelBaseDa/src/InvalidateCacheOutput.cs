/*
 * Represents the outcome of a cache invalidation as an Entity Framework entity: a key pair
 * identifying the item, two nullable outcome flags and an error text. CreateInvalidateCacheOutput
 * fills a new instance through the property setters, so the factory goes through the same checks
 * and change reporting as any later assignment. Each setter does nothing when the new value equals
 * the stored one. Otherwise it calls ReportPropertyChanging, stores the value through
 * StructuralObject.SetValidValue and calls ReportPropertyChanged, so change tracking sees both the
 * old and the new value.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="InvalidateCacheOutput")]
    public class InvalidateCacheOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// The bool arguments are plain, not nullable, so Success and operationResult are never
        /// null on an instance built here. A null InternalKey is not rejected at this point: the
        /// field starts null, the inequality check finds no change, and the setter skips
        /// SetValidValue.
        /// </summary>
        public static InvalidateCacheOutput CreateInvalidateCacheOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.String ErrorMessage, global::System.Boolean operationResult)
        {
            InvalidateCacheOutput invalidateCacheOutput = new InvalidateCacheOutput();
            invalidateCacheOutput.InternalKey = InternalKey;
            invalidateCacheOutput.NavigationKey = NavigationKey;
            invalidateCacheOutput.Success = Success;
            invalidateCacheOutput.ErrorMessage = ErrorMessage;
            invalidateCacheOutput.operationResult = operationResult;
            return invalidateCacheOutput;
        }
    
        #region Primitive Properties
    
        /// <summary>
        /// This is the only entity-key property. Passing false to SetValidValue makes it throw for
        /// null, but only once the stored key is non-null, because a null-to-null assignment never
        /// gets past the inequality check.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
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
                    // Changing is reported before the value is validated. If SetValidValue throws,
                    // the field keeps its old value and ReportPropertyChanged is never called.
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// Passing true to SetValidValue allows null here, so assigning null simply clears the
        /// navigation key.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
    
        /// <summary>
        /// The lifted != operator compares the nullable values. A stored null and a new false are
        /// unequal, so both notifications fire. Two nulls are equal, so nothing happens.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> Success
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
    
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ErrorMessage
        {
            get
            {
                return _ErrorMessage;
            }
            set
            {
                if (_ErrorMessage != value)
                {
                    ReportPropertyChanging("ErrorMessage");
                    _ErrorMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorMessage");
                }
            }
        }
        private global::System.String _ErrorMessage;
    
        /// <summary>
        /// This is a second nullable flag, separate from Success. The setters never copy one flag
        /// into the other, so they can disagree.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> operationResult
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
    
    }
}
