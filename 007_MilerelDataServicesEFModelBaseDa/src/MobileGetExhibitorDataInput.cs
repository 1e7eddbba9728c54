/*
 * Holds the parameters of one request as an Entity Framework entity with no relationships: a
 * required string key, InternalKey, plus nullable strings, counts, an Int64 ID and a DateTime.
 * Every property is set through a setter that ignores unchanged values, reports the change before
 * and after the write, and passes the value through StructuralObject.SetValidValue. The factory
 * uses the same setters. Nothing here checks the numbers against each other or against any range,
 * so paging values such as StartIndex and ItemsPerPage reach callers exactly as set.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetExhibitorDataInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileGetExhibitorDataInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileGetExhibitorDataInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ItemsPerPage">Initial value of the ItemsPerPage property.</param>
        /// <param name="XbtID">Initial value of the XbtID property.</param>
        /// <param name="XbtParentProduct">Initial value of the XbtParentProduct property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="XbtProductCode">Initial value of the XbtProductCode property.</param>
        /// <param name="LastAccessDate">Initial value of the LastAccessDate property.</param>
        public static MobileGetExhibitorDataInput CreateMobileGetExhibitorDataInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ItemsPerPage, global::System.Int64 XbtID, global::System.String XbtParentProduct, global::System.Int32 StartIndex, global::System.String XbtProductCode, global::System.DateTime LastAccessDate)
        {
            // The value-type parameters ItemsPerPage, XbtID, StartIndex and LastAccessDate are
            // non-nullable, so an object from this factory always has them set. For example,
            // passing 0 for ItemsPerPage compares null against 0, finds a change and stores 0.
            MobileGetExhibitorDataInput mobileGetExhibitorDataInput = new MobileGetExhibitorDataInput();
            // A null InternalKey never reaches SetValidValue here: the fresh field is already
            // null, the guard sees no change, and the object comes back with a null key.
            mobileGetExhibitorDataInput.InternalKey = InternalKey;
            mobileGetExhibitorDataInput.NavigationKey = NavigationKey;
            mobileGetExhibitorDataInput.ItemsPerPage = ItemsPerPage;
            mobileGetExhibitorDataInput.XbtID = XbtID;
            mobileGetExhibitorDataInput.XbtParentProduct = XbtParentProduct;
            mobileGetExhibitorDataInput.StartIndex = StartIndex;
            mobileGetExhibitorDataInput.XbtProductCode = XbtProductCode;
            // A default(DateTime) argument is DateTime.MinValue, which differs from null, so it is
            // stored as MinValue rather than left empty.
            mobileGetExhibitorDataInput.LastAccessDate = LastAccessDate;
            // The object is returned without being attached to any context.
            return mobileGetExhibitorDataInput;
        }

        #endregion

        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // InternalKey is the entity key and the only property of this type declared
            // non-nullable.
            get { return _InternalKey; }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws on null. Trace: current key "K", new value
                    // null; ReportPropertyChanging has already run when the exception is thrown,
                    // the field keeps "K", and ReportPropertyChanged is not raised.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get { return _NavigationKey; }
            set
            {
                // String != compares contents, so reassigning equal text raises no reports, and
                // null against null also counts as equal.
                if (_NavigationKey != value)
                {
                    // The write sits between the two reports, so listeners see the old value
                    // during ReportPropertyChanging and the new one after ReportPropertyChanged.
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> ItemsPerPage
        {
            get { return _ItemsPerPage; }
            set
            {
                // The comparison is lifted for Nullable<Int32>. SetValidValue performs no range
                // check, so zero or negative page sizes are accepted.
                if (_ItemsPerPage != value)
                {
                    ReportPropertyChanging("ItemsPerPage");
                    _ItemsPerPage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItemsPerPage");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ItemsPerPage;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> XbtID
        {
            get { return _XbtID; }
            set
            {
                if (_XbtID != value)
                {
                    ReportPropertyChanging("XbtID");
                    // The nullable overload accepts null, so XbtID can be cleared after the
                    // factory has set it.
                    _XbtID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("XbtID");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _XbtID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String XbtParentProduct
        {
            get { return _XbtParentProduct; }
            set
            {
                if (_XbtParentProduct != value)
                {
                    ReportPropertyChanging("XbtParentProduct");
                    // XbtParentProduct and XbtProductCode are independent strings; nothing links
                    // either one to XbtID.
                    _XbtParentProduct = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("XbtParentProduct");
                }
            }
        }
        private global::System.String _XbtParentProduct;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> StartIndex
        {
            get { return _StartIndex; }
            set
            {
                // StartIndex is not checked against ItemsPerPage; any combination, including a
                // null one beside a set one, is kept as given.
                if (_StartIndex != value)
                {
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _StartIndex;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String XbtProductCode
        {
            get { return _XbtProductCode; }
            set
            {
                if (_XbtProductCode != value)
                {
                    ReportPropertyChanging("XbtProductCode");
                    _XbtProductCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("XbtProductCode");
                }
            }
        }
        private global::System.String _XbtProductCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> LastAccessDate
        {
            get { return _LastAccessDate; }
            set
            {
                // DateTime equality compares ticks only and ignores Kind, so assigning the same
                // instant with a different Kind counts as no change. The field keeps its old Kind
                // and no reports are raised.
                if (_LastAccessDate != value)
                {
                    ReportPropertyChanging("LastAccessDate");
                    _LastAccessDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LastAccessDate");
                }
            }
        }
        /// <summary>
        /// This is the backing store for LastAccessDate; writing it directly would skip both change
        /// reports.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _LastAccessDate;

        #endregion

    }
    
    #endregion

    
}
