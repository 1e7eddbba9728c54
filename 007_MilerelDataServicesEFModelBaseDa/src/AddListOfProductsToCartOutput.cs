/*
 * Carries the result of adding a list of products to a cart: two nullable Boolean flags, Result
 * and operationResult, a Message string, and a WebShoppingCartItems collection of
 * AddWebShoppingCartItemOutput entries, under an InternalKey entity key. The factory assigns each
 * argument through its setter, so its Boolean flags always end up true or false, while an instance
 * built with the default constructor starts with both flags and all strings null. Every setter
 * raises a changing notice, validates and stores, then raises a changed notice, and only when the
 * value really differs. The cart-item collection is filled after construction through the
 * relationship manager.
 */
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartOutput in the schema.
    /// </summary>
    /// <KeyProperties>
    /// InternalKey
    /// </KeyProperties>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AddListOfProductsToCartOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class AddListOfProductsToCartOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// There are no comments for AddListOfProductsToCartOutput in the schema.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Result">Initial value of the Result property.</param>
        /// <param name="Message">Initial value of the Message property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static AddListOfProductsToCartOutput CreateAddListOfProductsToCartOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Result, global::System.String Message, global::System.Boolean operationResult)
        {
            // A fresh instance has null strings and null flags, which are what the setters compare
            // each argument against.
            AddListOfProductsToCartOutput addListOfProductsToCartOutput = new AddListOfProductsToCartOutput();
            // A null key meets a null field and is never validated, so this line only rejects null
            // when a key already exists, which is never true on a new object.
            addListOfProductsToCartOutput.InternalKey = InternalKey;
            addListOfProductsToCartOutput.NavigationKey = NavigationKey;
            // Result starts null, so passing false still counts as a change: null != false is
            // true, and both notices are raised.
            addListOfProductsToCartOutput.Result = Result;
            // A null Message equals the default and is skipped; "" differs from null and is stored
            // with both notices.
            addListOfProductsToCartOutput.Message = Message;
            // The Boolean argument widens to bool?, so after the factory operationResult holds
            // true or false, never null.
            addListOfProductsToCartOutput.operationResult = operationResult;
            // WebShoppingCartItems is still empty here; callers add AddWebShoppingCartItemOutput
            // entries to it after this returns.
            return addListOfProductsToCartOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartOutput.InternalKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares text, so assigning the same key again raises no notices.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw a ConstraintException on null,
                    // so a key that has been set can't be cleared.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartOutput.NavigationKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Null and "" are distinct values here, so switching between them raises both
                // notices.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true argument accepts null, which clears the navigation key.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartOutput.Result in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> Result
        {
            get
            {
                return _Result;
            }
            set
            {
                // The lifted != on bool? treats null as its own value: null to null is skipped,
                // null to true and true to null are both changes.
                if (_Result != value)
                {
                    ReportPropertyChanging("Result");
                    // The nullable Boolean overload has no constraint to apply and returns the
                    // value as given, null included.
                    _Result = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Result");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Result;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartOutput.Message in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Message
        {
            get
            {
                return _Message;
            }
            set
            {
                // Text comparison means the same message set twice causes a single pair of
                // notices, on the first write only.
                if (_Message != value)
                {
                    ReportPropertyChanging("Message");
                    // Null is accepted, so a result without a message keeps Message as null.
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                }
            }
        }
        private global::System.String _Message;
    
        /// <summary>
        /// There are no comments for Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartOutput.operationResult in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Compared the same way as Result; the two flags are set separately and nothing
                // here keeps them in step.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // Stored between the changing and changed notices, like every other setter, so
                    // the old flag is reported before it is replaced.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// There are no comments for WebShoppingCartItems in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("WebShoppingCartItems")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "AddWebShoppingCartItemOutput", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.AddWebShoppingCartItemOutput))]
        [global::System.Xml.Serialization.SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemOutput", "AddWebShoppingCartItemOutput")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AddWebShoppingCartItemOutput> WebShoppingCartItems
        {
            get
            {
                // The qualified relationship name and AddWebShoppingCartItemOutput role must match
                // the EdmRelationshipNavigationPropertyAttribute on this property; the setter
                // repeats both strings, so a rename has to touch all three places.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AddWebShoppingCartItemOutput>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemOutput", "AddWebShoppingCartItemOutput");
            }
            set
            {
                // Null is ignored and keeps the current collection; a non-null collection is
                // passed to InitializeRelatedCollection and becomes the tracked
                // WebShoppingCartItems rather than being merged into the existing one.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.AddWebShoppingCartItemOutput>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartOutputWebShoppingCartItemsToAddWebShoppingCartItemOutput", "AddWebShoppingCartItemOutput", value);
                }
            }
        }
        #endregion
    }
}
