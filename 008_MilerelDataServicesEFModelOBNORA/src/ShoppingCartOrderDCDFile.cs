/*
 * Defines an Entity Framework entity with a string key, five other scalar columns and a
 * single-valued link to a ShoppingCartOrderDetail. Every scalar setter runs the same sequence:
 * compare, Changing hook, ReportPropertyChanging, validated assignment, ReportPropertyChanged,
 * Changed hook. That sequence lets the change tracker record edits. The factory fills all six
 * scalars through those setters, so the same checks and notifications apply to it. The related
 * detail is held by the RelationshipManager rather than a field, and DCDFiles and
 * DCDFilesReference both read and write that same reference.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ShoppingCartOrderDCDFile")]
    public partial class ShoppingCartOrderDCDFile : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new ShoppingCartOrderDCDFile object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="DCDFileId">Initial value of the DCDFileId property.</param>
        /// <param name="DCDFileName">Initial value of the DCDFileName property.</param>
        /// <param name="DCDFileTitle">Initial value of the DCDFileTitle property.</param>
        /// <param name="CopyrightText">Initial value of the CopyrightText property.</param>
        public static ShoppingCartOrderDCDFile CreateShoppingCartOrderDCDFile(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 DCDFileId, global::System.String DCDFileName, global::System.String DCDFileTitle, global::System.String CopyrightText)
        {
            // The fields of the new object start as null, so each setter below only fires when the
            // argument differs. For example, passing null for InternalKey matches the null field,
            // skips the setter body, and never reaches the non-null check, so the key stays null
            // without an exception.
            ShoppingCartOrderDCDFile shoppingCartOrderDCDFile = new ShoppingCartOrderDCDFile();
            shoppingCartOrderDCDFile.InternalKey = InternalKey;
            shoppingCartOrderDCDFile.NavigationKey = NavigationKey;
            // The parameter is a plain Int64 that widens to Nullable<Int64>, so the factory cannot
            // create a null id. Passing 0 stores 0, because 0 differs from the initial null.
            shoppingCartOrderDCDFile.DCDFileId = DCDFileId;
            shoppingCartOrderDCDFile.DCDFileName = DCDFileName;
            shoppingCartOrderDCDFile.DCDFileTitle = DCDFileTitle;
            shoppingCartOrderDCDFile.CopyrightText = CopyrightText;
            return shoppingCartOrderDCDFile;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares by value, so assigning the same text again skips every
                // notification and leaves the entity unmodified in the tracker.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before anything is reported, so an implementation
                    // still sees the old value in the field and can throw to abort the change
                    // before tracking records it.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the key as non-nullable, so SetValidValue rejects a
                    // null value with an exception instead of storing it.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the key, written only through the setter above so every change passes
        /// the null check and notifications.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// These partial methods are declared without a body here; calling a partial method that
        /// has no implementation does nothing, so by default the setter just reports and assigns.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Unlike the key, true allows null here, matching IsNullable=true in the
                    // mapping attribute, so clearing the navigation key is accepted.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> DCDFileId
        {
            get
            {
                return _DCDFileId;
            }
            set
            {
                // Nullable comparison treats null and null as equal and null and any number as
                // different. So setting null on a fresh entity does nothing, while setting 5
                // reports a change.
                if (_DCDFileId != value)
                {
                    OnDCDFileIdChanging(value);
                    ReportPropertyChanging("DCDFileId");
                    // The single-argument overload is used for nullable value types, since no null
                    // check is needed.
                    _DCDFileId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DCDFileId");
                    OnDCDFileIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _DCDFileId;
        partial void OnDCDFileIdChanging(Nullable<global::System.Int64> value);
        partial void OnDCDFileIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DCDFileName
        {
            get
            {
                return _DCDFileName;
            }
            set
            {
                if (_DCDFileName != value)
                {
                    OnDCDFileNameChanging(value);
                    ReportPropertyChanging("DCDFileName");
                    // Null is permitted, so an empty-name record can be stored as null rather than
                    // rejected.
                    _DCDFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DCDFileName");
                    OnDCDFileNameChanged();
                }
            }
        }
        private global::System.String _DCDFileName;
        partial void OnDCDFileNameChanging(global::System.String value);
        partial void OnDCDFileNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DCDFileTitle
        {
            get
            {
                return _DCDFileTitle;
            }
            set
            {
                if (_DCDFileTitle != value)
                {
                    OnDCDFileTitleChanging(value);
                    ReportPropertyChanging("DCDFileTitle");
                    // Same pattern as the name: nullable text, notifications only on an actual
                    // change.
                    _DCDFileTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DCDFileTitle");
                    OnDCDFileTitleChanged();
                }
            }
        }
        private global::System.String _DCDFileTitle;
        partial void OnDCDFileTitleChanging(global::System.String value);
        partial void OnDCDFileTitleChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CopyrightText
        {
            get
            {
                return _CopyrightText;
            }
            set
            {
                if (_CopyrightText != value)
                {
                    OnCopyrightTextChanging(value);
                    ReportPropertyChanging("CopyrightText");
                    // Nullable like the other text columns; only InternalKey is held to non-null.
                    _CopyrightText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CopyrightText");
                    OnCopyrightTextChanged();
                }
            }
        }
        private global::System.String _CopyrightText;
        partial void OnCopyrightTextChanging(global::System.String value);
        partial void OnCopyrightTextChanged();

        #endregion

        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDetail")]
        public ShoppingCartOrderDetail DCDFiles
        {
            get
            {
                // Returns the related detail from the RelationshipManager, or null when no detail
                // is related or the relation has not been loaded into memory. Loading can be
                // triggered through DCDFilesReference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDetail").Value;
            }
            // Assigning a detail replaces the current link, and assigning null removes it. The
            // change goes through the RelationshipManager, so the context sees it as a
            // relationship change, not a scalar edit.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDetail").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ShoppingCartOrderDetail> DCDFilesReference
        {
            get
            {
                // Exposes the EntityReference object itself, which callers use to load the related
                // detail or inspect its key without going through Value.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDetail");
            }
            set
            {
                // A null assignment is ignored and leaves the existing reference in place. A
                // non-null one is handed to InitializeRelatedReference so the DataMember
                // serializer can restore the link on deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDetail", value);
                }
            }
        }

        #endregion
    }
}
