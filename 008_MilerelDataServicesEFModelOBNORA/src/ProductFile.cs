/*
 * Defines an Entity Framework entity for a product file row, identified by the three-part key
 * ProductId, FileTypeCodeString and FileSpec, plus five nullable descriptive columns. The static
 * factory builds a detached instance by assigning every property through its setter, so each
 * starting value passes the same validation and change reporting as a later edit. Each setter
 * first compares the new value with the stored field. Only on a real change does it call
 * ReportPropertyChanging, write the field through StructuralObject.SetValidValue, then call
 * ReportPropertyChanged, which is the bracket the object context's change tracking relies on.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{ 
    /// <summary>
    /// EdmEntityType maps this class to the conceptual model type of that name. DataContract with
    /// IsReference=true makes DataContractSerializer write each instance once and refer back to it
    /// afterwards, so shared or mutually referring entities serialize without duplication.
    /// Serializable also allows binary serialization.
    /// </summary>
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductFile")]
    [DataContract(IsReference=true)]
    [Serializable()]
    public class ProductFile : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new ProductFile object.
        /// </summary>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="FileTypeCodeString">Initial value of the FileTypeCodeString property.</param>
        /// <param name="FileSpec">Initial value of the FileSpec property.</param>
        /// <param name="ActiveFlag">Initial value of the ActiveFlag property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="DisplayName">Initial value of the DisplayName property.</param>
        /// <param name="SortOrder">Initial value of the SortOrder property.</param>
        /// <param name="WebEnabledFlag">Initial value of the WebEnabledFlag property.</param>
        public static ProductFile CreateProductFile(global::System.Int64 ProductId, global::System.String FileTypeCodeString, global::System.String FileSpec, global::System.Boolean ActiveFlag, global::System.String Description, global::System.String DisplayName, global::System.Int32 SortOrder, global::System.Boolean WebEnabledFlag)
        {
            // A new object starts with default fields (0 and null). Assigning ProductId = 0 here
            // therefore raises no notifications, because the setter sees no change, while any
            // other number is reported.
            ProductFile productFile = new ProductFile();
            productFile.ProductId = ProductId;
            // FileTypeCodeString and FileSpec are non-nullable key strings. Passing null for
            // either makes SetValidValue throw, so the factory fails before returning any object.
            productFile.FileTypeCodeString = FileTypeCodeString;
            productFile.FileSpec = FileSpec;
            // ActiveFlag, SortOrder and WebEnabledFlag are nullable properties but take plain bool
            // and int here. An object built by this factory always has them set, and null can only
            // be assigned afterwards.
            productFile.ActiveFlag = ActiveFlag;
            productFile.Description = Description;
            productFile.DisplayName = DisplayName;
            productFile.SortOrder = SortOrder;
            productFile.WebEnabledFlag = WebEnabledFlag;
            return productFile;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// Backing field for the first member of the composite key. The entity is identified only
        /// by the combination of this value, FileTypeCodeString and FileSpec.
        /// </summary>
        private global::System.Int64 _ProductId;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public global::System.Int64 ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // The guard skips notifications when the value is unchanged. For example,
                // assigning 42 when 42 is stored does nothing, so repeated writes do not mark the
                // entity modified.
                if (_ProductId != value)
                {
                    // ReportPropertyChanging runs before the write so the tracker can note the old
                    // value. If it throws, the field keeps its previous value.
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
    
        private global::System.String _FileTypeCodeString;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String FileTypeCodeString
        {
            get
            {
                return _FileTypeCodeString;
            }
            set
            {
                // String != compares contents, not references. Assigning an equal string built
                // elsewhere is treated as no change.
                if (_FileTypeCodeString != value)
                {
                    ReportPropertyChanging("FileTypeCodeString");
                    // The false argument marks the column non-nullable. A null value makes
                    // SetValidValue throw a ConstraintException, so the field is never written
                    // with null.
                    _FileTypeCodeString = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("FileTypeCodeString");
                }
            }
        }
    
        private global::System.String _FileSpec;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String FileSpec
        {
            get
            {
                return _FileSpec;
            }
            set
            {
                if (_FileSpec != value)
                {
                    ReportPropertyChanging("FileSpec");
                    // Same non-nullable rule as FileTypeCodeString, since FileSpec is also a key
                    // member.
                    _FileSpec = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("FileSpec");
                }
            }
        }
    
        private global::System.Nullable<global::System.Boolean> _ActiveFlag;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                // Lifted comparison on bool?: null and false differ, so moving from null to false
                // is reported, while null to null is not.
                if (_ActiveFlag != value)
                {
                    ReportPropertyChanging("ActiveFlag");
                    _ActiveFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                }
            }
        }
    
        private global::System.String _Description;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    // True lets null through, so Description and DisplayName can be cleared, and
                    // clearing a stored value is reported as a change.
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
    
        private global::System.String _DisplayName;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DisplayName
        {
            get
            {
                return _DisplayName;
            }
            set
            {
                if (_DisplayName != value)
                {
                    ReportPropertyChanging("DisplayName");
                    _DisplayName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DisplayName");
                }
            }
        }
    
        private global::System.Nullable<global::System.Int32> _SortOrder;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                if (_SortOrder != value)
                {
                    ReportPropertyChanging("SortOrder");
                    // For value types SetValidValue returns the value unchanged. The call keeps
                    // the same shape as the string setters, which do enforce nullability.
                    _SortOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                }
            }
        }
    
        private global::System.Nullable<global::System.Boolean> _WebEnabledFlag;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> WebEnabledFlag
        {
            get
            {
                return _WebEnabledFlag;
            }
            set
            {
                // Same lifted comparison as ActiveFlag: null, true and false are three distinct
                // states, and any move between them is reported.
                if (_WebEnabledFlag != value)
                {
                    ReportPropertyChanging("WebEnabledFlag");
                    _WebEnabledFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebEnabledFlag");
                }
            }
        }

        #endregion

    }
}
