/*
 * Defines an Entity Framework entity for a DCD file entry that belongs to a shopping cart order,
 * keyed by InternalKey and linked to one ShoppingCartOrderDetail. The static factory fills every
 * scalar through the public setters. Each setter follows the same sequence: it compares the new
 * value with the old one, calls a partial "Changing" hook, reports the change to the inherited
 * tracking, validates and stores the value, reports completion, then calls a partial "Changed"
 * hook. The navigation members read and write the detail link through the entity's
 * RelationshipManager, not through a field.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using System.ComponentModel;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ShoppingCartOrderDCDFile")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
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
            // The factory assigns through the property setters rather than the fields, so each
            // value is change-reported and validated; a null InternalKey is rejected here, while
            // the other strings may be null. DCDFileId is taken as a plain Int64 and widened to
            // the nullable property, so the factory cannot create an entity with a null id.
            ShoppingCartOrderDCDFile shoppingCartOrderDCDFile = new ShoppingCartOrderDCDFile();
            shoppingCartOrderDCDFile.InternalKey = InternalKey;
            shoppingCartOrderDCDFile.NavigationKey = NavigationKey;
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
                // Setting the same value again skips every hook and notification; string !=
                // compares by content, so an equal but separate string instance counts as
                // unchanged.
                if (_InternalKey != value)
                {
                    // Partial hook; if no other part of this partial class implements it, the call
                    // and its argument are dropped entirely.
                    OnInternalKeyChanging(value);
                    // Reported before the field is overwritten so the tracking still sees the old
                    // value when it records the pending change.
                    ReportPropertyChanging("InternalKey");
                    // The false argument means null is not allowed, matching IsNullable=false on
                    // this key property; a null value throws here after the Changing notifications
                    // have already been raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // Runs last, so an implementation sees the stored value and the completed
                    // change notification.
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Unlike InternalKey, true permits null, so clearing NavigationKey is valid.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> DCDFileId
        {
            get
            {
                return _DCDFileId;
            }
            set
            {
                // Lifted nullable comparison: null to 5 counts as a change, but null to null and 5
                // to 5 do not, so no notifications fire in those cases.
                if (_DCDFileId != value)
                {
                    OnDCDFileIdChanging(value);
                    ReportPropertyChanging("DCDFileId");
                    // The nullable overload does no null check, so null is stored as is.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // Null is accepted, matching IsNullable=true on DCDFileName.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // Same nullable handling as the other optional strings; an empty string is
                    // stored as given and is not turned into null.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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

 
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDetail")]
        public ShoppingCartOrderDetail DCDFiles
        {
            get
            {
                // Resolves the reference by the fully qualified relationship name and the
                // "ShoppingCartOrderDetail" role; Value is null when no detail is linked or the
                // link has not been loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDetail").Value;
            }
            // Writing Value changes the relationship itself, so assigning null detaches this file
            // from its current detail instead of clearing a field.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDetail").Value = value;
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
                // Returns the reference object instead of the related entity, which lets callers
                // load the link or work with its key without going through Value.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDetail");
            }
            set
            {
                // A null assignment is ignored and leaves the existing reference in place; a
                // non-null reference is bound to this entity under the same relationship name and
                // role used by DCDFiles.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDetail", value);
                }
            }
        }

    }
}
