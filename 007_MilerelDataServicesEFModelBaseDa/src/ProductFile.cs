/*
 * Holds one product-file row as an Entity Framework entity whose key is made of three columns:
 * ProductId, FileTypeCodeString and FileSpec. The other five columns are nullable descriptive
 * values. CreateProductFile builds an instance by assigning every value through the public
 * setters, so construction passes through the same checks as later edits. Each setter compares the
 * new value with its backing field and acts only on a difference: it reports the change, stores
 * the value returned by StructuralObject.SetValidValue, then reports the change as done. The class
 * can be used by both binary serialization and data-contract serialization.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductFile")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class ProductFile : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Backing fields hold the current column values and are written only inside their matching
        /// setters; writing a field directly would skip the change reports that the setters raise.
        /// </summary>
        private long _ProductId;
        private string _FileTypeCodeString;
        private string _FileSpec;
        /// <summary>
        /// The model allows null here, but the factory takes a plain bool that converts implicitly,
        /// so an instance built by CreateProductFile starts with true or false and never null.
        /// </summary>
        private global::System.Nullable<bool> _ActiveFlag;
        private string _Description;
        private string _DisplayName;
        /// <summary>
        /// Starts as null, so a factory SortOrder of 0 still differs from the field and is stored
        /// and reported; CreateProductFile(..., 0, ...) leaves SortOrder equal to 0, not null.
        /// </summary>
        private global::System.Nullable<int> _SortOrder;
        private global::System.Nullable<bool> _WebEnabledFlag;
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
        public static ProductFile CreateProductFile(long ProductId, string FileTypeCodeString, string FileSpec, bool ActiveFlag, string Description, string DisplayName, int SortOrder, bool WebEnabledFlag)
        {
            // Because each assignment goes through a setter's equality check, values equal to the
            // field defaults are skipped. A ProductId of 0 leaves the field untouched with no
            // change reports. A null FileTypeCodeString or FileSpec never reaches
            // SetValidValue(value, false), so a fresh instance keeps null in a key column without
            // an exception.
            ProductFile productFile = new ProductFile();
            productFile.ProductId = ProductId;
            productFile.FileTypeCodeString = FileTypeCodeString;
            productFile.FileSpec = FileSpec;
            productFile.ActiveFlag = ActiveFlag;
            productFile.Description = Description;
            productFile.DisplayName = DisplayName;
            productFile.SortOrder = SortOrder;
            productFile.WebEnabledFlag = WebEnabledFlag;
            return productFile;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public long ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // An assignment equal to the stored value returns without reporting anything, so a
                // no-op write does not register as a change.
                if (_ProductId != value)
                {
                    // The changing report comes before the field is overwritten and the changed
                    // report after it, so listeners can read the old value first and the new one
                    // second; reordering these lines would expose the new value as the original.
                    this.ReportPropertyChanging("ProductId");
                    // For a long, SetValidValue returns the value as given; the call keeps this
                    // setter in the same shape as the validating string setters.
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductId");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string FileTypeCodeString
        {
            get
            {
                return _FileTypeCodeString;
            }
            set
            {
                if (_FileTypeCodeString != value)
                {
                    this.ReportPropertyChanging("FileTypeCodeString");
                    // The false argument declares the column non-nullable, so SetValidValue throws
                    // a ConstraintException on null. Because the changing report on the line above
                    // has already run, a null assignment fails after that report but before the
                    // field or the changed report is touched.
                    _FileTypeCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("FileTypeCodeString");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string FileSpec
        {
            get
            {
                return _FileSpec;
            }
            set
            {
                // String != compares contents ordinally, so a FileSpec differing only in letter
                // case, such as "a.PDF" against "a.pdf", counts as a change and is reported.
                if (_FileSpec != value)
                {
                    this.ReportPropertyChanging("FileSpec");
                    _FileSpec = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("FileSpec");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<bool> ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                // The lifted comparison treats null and false as different values, so moving
                // ActiveFlag from null to false is reported, while false to false is skipped.
                if (_ActiveFlag != value)
                {
                    this.ReportPropertyChanging("ActiveFlag");
                    _ActiveFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ActiveFlag");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    this.ReportPropertyChanging("Description");
                    // The true argument lets Description be cleared to null; null and an empty
                    // string are distinct, so switching between them is reported as a change.
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string DisplayName
        {
            get
            {
                return _DisplayName;
            }
            set
            {
                if (_DisplayName != value)
                {
                    this.ReportPropertyChanging("DisplayName");
                    _DisplayName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DisplayName");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<int> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                if (_SortOrder != value)
                {
                    this.ReportPropertyChanging("SortOrder");
                    // SetValidValue passes a nullable int through unchanged, including null, so
                    // SortOrder can be reset to null after holding a number.
                    _SortOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SortOrder");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<bool> WebEnabledFlag
        {
            get
            {
                return _WebEnabledFlag;
            }
            set
            {
                if (_WebEnabledFlag != value)
                {
                    this.ReportPropertyChanging("WebEnabledFlag");
                    // Same pattern as ActiveFlag: null, true and false are three distinct states,
                    // and any move between them is reported.
                    _WebEnabledFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("WebEnabledFlag");
                }
            }
        }
    }
}
