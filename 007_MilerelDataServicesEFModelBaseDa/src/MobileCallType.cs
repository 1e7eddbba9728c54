/*
 * Defines an Entity Framework entity with a non-nullable string key, InternalKey, and three
 * nullable string columns. It has no navigation properties. Values come in through the static
 * factory or the setters, and each setter skips equal values, validates through
 * StructuralObject.SetValidValue and wraps the write in changing and changed notifications.
 */
using System;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
  [Serializable()]
  [DataContract(IsReference=true)]
  [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileCallType")]
  public class MobileCallType : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
  {
    #region Factory Method
    /// <summary>
    /// Create a new MobileCallType object.
    /// </summary>
    /// <param name="InternalKey">Initial value of the InternalKey property.</param>
    /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    /// <param name="CallType">Initial value of the CallType property.</param>
    /// <param name="Descr">Initial value of the Descr property.</param>
    public static MobileCallType CreateMobileCallType(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CallType, global::System.String Descr)
    {
        // Assigns all four values through the setters, key first, so CreateMobileCallType(null,
        // ...) throws a ConstraintException before the other properties are set.
        MobileCallType mobileCallType = new MobileCallType();
        mobileCallType.InternalKey = InternalKey;
        mobileCallType.NavigationKey = NavigationKey;
        mobileCallType.CallType = CallType;
        mobileCallType.Descr = Descr;
        return mobileCallType;
    }
    #endregion
    #region Primitive Properties
    
    /// <summary>
    /// Entity key column. EntityKeyProperty=true and IsNullable=false make it the only required
    /// value.
    /// </summary>
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
    public global::System.String InternalKey
    {
        get
        {
            return this._InternalKey;
        }
        set
        {
            // String != compares contents, so an equal string raises no notifications and does not
            // mark the entity changed.
            if (this._InternalKey != value)
            {
                this.ReportPropertyChanging("InternalKey");
                // SetValidValue with false throws on null, after the changing notification has
                // already fired. Any other string is returned and stored unchanged.
                this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                this.ReportPropertyChanged("InternalKey");
            }
        }
    }
    private global::System.String _InternalKey;
    
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String NavigationKey
    {
        get
        {
            return this._NavigationKey;
        }
        set
        {
            if (this._NavigationKey != value)
            {
                this.ReportPropertyChanging("NavigationKey");
                this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("NavigationKey");
            }
        }
    }
    private global::System.String _NavigationKey;
    
    /// <summary>
    /// CallType and Descr accept null, because true is passed to SetValidValue.
    /// </summary>
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String CallType
    {
        get
        {
            return this._CallType;
        }
        set
        {
            if (this._CallType != value)
            {
                // The notification name must match the property name exactly so the change is
                // reported on the right member.
                this.ReportPropertyChanging("CallType");
                this._CallType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("CallType");
            }
        }
    }
    private global::System.String _CallType;
    
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String Descr
    {
        get
        {
            return this._Descr;
        }
        set
        {
            if (this._Descr != value)
            {
                this.ReportPropertyChanging("Descr");
                this._Descr = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("Descr");
            }
        }
    }
    private global::System.String _Descr;
    #endregion

  }
}
