/*
 * Defines an Entity Framework entity that carries a single DirectoryId, keyed by InternalKey, with
 * no relationships to other entities. As in the sibling entities, setters skip unchanged values
 * and wrap each write in the base class's ReportPropertyChanging and ReportPropertyChanged calls.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectoryStructureInput")]
    [DataContractAttribute(IsReference=true)]
    public class GetMemberDirectoryStructureInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectoryStructureInput object.
        /// </summary>
        public static GetMemberDirectoryStructureInput CreateGetMemberDirectoryStructureInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 DirectoryId)
        {
            // The Int64 argument converts implicitly to the nullable DirectoryId, so an object
            // built here never has a null DirectoryId. A null InternalKey goes through without
            // error, because the new object's field is already null and the setter skips it.
            GetMemberDirectoryStructureInput getMemberDirectoryStructureInput = new GetMemberDirectoryStructureInput();
            getMemberDirectoryStructureInput.InternalKey = InternalKey;
            getMemberDirectoryStructureInput.NavigationKey = NavigationKey;
            getMemberDirectoryStructureInput.DirectoryId = DirectoryId;
            return getMemberDirectoryStructureInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// This is the non-nullable entity key; assigning null over an existing value throws a
        /// ConstraintException from SetValidValue.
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
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// NavigationKey is optional; SetValidValue receives true, so null is kept.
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// Nullable&lt;long&gt; keeps null and 0 distinct, and the lifted inequality below raises
        /// change events when moving between them.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> DirectoryId
        {
            get
            {
                return _DirectoryId;
            }
            set
            {
                if (_DirectoryId != value)
                {
                    ReportPropertyChanging("DirectoryId");
                    // The value-type overload of SetValidValue performs no null check, so null is
                    // stored as it is.
                    _DirectoryId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DirectoryId");
                }
            }
        }
        private Nullable<global::System.Int64> _DirectoryId;

        #endregion
    }
}
