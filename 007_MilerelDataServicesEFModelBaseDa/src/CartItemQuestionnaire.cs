/*
 * Holds one Entity Framework entity with a non-nullable string key, twelve nullable scalar
 * properties and two single-valued links to other entities. Every scalar setter follows the same
 * sequence: compare with the stored value, and only on a difference call ReportPropertyChanging,
 * store the value through StructuralObject.SetValidValue, then call ReportPropertyChanged. The
 * change tracker therefore sees writes that change a value, never writes that repeat it. The
 * navigation properties keep no fields; they read and write through the relationship manager
 * exposed by IEntityWithRelationships. The static factory builds a new instance by running each
 * value through those same setters.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
  using System;
  using System.ComponentModel;
  using System.Data.Objects.DataClasses;
  using System.Data.Metadata.Edm;
  using System.Runtime.Serialization;
  using System.Xml.Serialization;

  /// <summary>
  /// IsReference=true makes the DataContract serializer write each instance once and refer back to
  /// it, so graphs that reach this entity again through its navigation properties do not loop;
  /// EdmEntityTypeAttribute binds the class to the model type of that name, so the NamespaceName
  /// and Name must match the model.
  /// </summary>
  [DataContract(IsReference=true)]
  [Serializable()]
  [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CartItemQuestionnaire")]
  public class CartItemQuestionnaire : Milerel.DataServices.Common.Interfaces.BusinessEntity
  {
    #region Factory Method
    
    /// <summary>
    /// Create a new CartItemQuestionnaire object.
    /// </summary>
    /// <param name="InternalKey">Initial value of the InternalKey property.</param>
    /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    /// <param name="ApplicationQuestionId">Initial value of the ApplicationQuestionId property.</param>
    /// <param name="WebShoppingCartItemId">Initial value of the WebShoppingCartItemId property.</param>
    /// <param name="QuestionResponseSeq">Initial value of the QuestionResponseSeq property.</param>
    /// <param name="ProductId">Initial value of the ProductId property.</param>
    /// <param name="QuestionText">Initial value of the QuestionText property.</param>
    /// <param name="AnswerText">Initial value of the AnswerText property.</param>
    /// <param name="AnswerSubcode">Initial value of the AnswerSubcode property.</param>
    /// <param name="AnswerDate">Initial value of the AnswerDate property.</param>
    /// <param name="CustomerResponseDate">Initial value of the CustomerResponseDate property.</param>
    /// <param name="UniqueId">Initial value of the UniqueId property.</param>
    /// <param name="RateStructure">Initial value of the RateStructure property.</param>
    public static CartItemQuestionnaire CreateCartItemQuestionnaire(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ApplicationQuestionId, global::System.Int64 WebShoppingCartItemId, global::System.Int32 QuestionResponseSeq, global::System.Int64 ProductId, global::System.String QuestionText, global::System.String AnswerText, global::System.String AnswerSubcode, global::System.DateTime AnswerDate, global::System.DateTime CustomerResponseDate, global::System.Int64 UniqueId, global::System.String RateStructure)
    {
      // Every value goes through its public setter, so each assignment that differs from the
      // default raises the change notifications. The numeric and date parameters are non-nullable
      // and convert implicitly, so an object built here has all of those properties set.
      // Assignment order does not matter because no setter reads another property.
      CartItemQuestionnaire cartItemQuestionnaire = new CartItemQuestionnaire();
      // On the new object _InternalKey is still null, so passing null makes the inequality test
      // false and the setter returns without calling SetValidValue; the non-nullable check only
      // runs for a value that differs from the stored one.
      cartItemQuestionnaire.InternalKey = InternalKey;
      cartItemQuestionnaire.NavigationKey = NavigationKey;
      cartItemQuestionnaire.ApplicationQuestionId = ApplicationQuestionId;
      cartItemQuestionnaire.WebShoppingCartItemId = WebShoppingCartItemId;
      cartItemQuestionnaire.QuestionResponseSeq = QuestionResponseSeq;
      cartItemQuestionnaire.ProductId = ProductId;
      cartItemQuestionnaire.QuestionText = QuestionText;
      cartItemQuestionnaire.AnswerText = AnswerText;
      cartItemQuestionnaire.AnswerSubcode = AnswerSubcode;
      cartItemQuestionnaire.AnswerDate = AnswerDate;
      cartItemQuestionnaire.CustomerResponseDate = CustomerResponseDate;
      cartItemQuestionnaire.UniqueId = UniqueId;
      cartItemQuestionnaire.RateStructure = RateStructure;
      return cartItemQuestionnaire;
    }
    #endregion
    #region Primitive Properties
    
    /// <summary>
    /// EntityKeyProperty=true makes this the only member of the entity key, so it identifies the
    /// instance to the object context; IsNullable=false is enforced by the SetValidValue call in
    /// the setter.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
    [DataMember()]
    public global::System.String InternalKey
    {
      get
      {
        return _InternalKey;
      }
      set
      {
        // String inequality compares contents, so assigning "A" over "A" raises no notifications
        // and marks nothing modified.
        if (_InternalKey != value)
        {
          ReportPropertyChanging("InternalKey");
          // The false argument declares the value non-nullable, so SetValidValue throws for null
          // instead of storing it; notifications are raised in a Changing, store, Changed order,
          // and that order is needed for the tracker to record the original value before it is
          // overwritten.
          _InternalKey = StructuralObject.SetValidValue(value, false);
          ReportPropertyChanged("InternalKey");
        }
      }
    }
    /// <summary>
    /// The backing fields are what the getters return; writing them directly skips change tracking,
    /// so code outside the setters should not assign them.
    /// </summary>
    private global::System.String _InternalKey;
    private global::System.String _NavigationKey;
    
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
          // The true argument lets null through, matching IsNullable=true on the attribute;
          // changing one without the other makes the class disagree with its model mapping.
          _NavigationKey = StructuralObject.SetValidValue(value, true);
          ReportPropertyChanged("NavigationKey");
        }
      }
    }
    /// <summary>
    /// The nullable value-type properties use the single-argument SetValidValue overload, which has
    /// no nullability flag because the Nullable type already allows null.
    /// </summary>
    private global::System.Nullable<global::System.Int64> _ApplicationQuestionId;
    
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public global::System.Nullable<global::System.Int64> ApplicationQuestionId
    {
      get
      {
        return _ApplicationQuestionId;
      }
      set
      {
        // The lifted != treats null and null as equal and null against any number as different, so
        // setting 5 over null raises notifications while setting null over null does not.
        if (_ApplicationQuestionId != value)
        {
          ReportPropertyChanging("ApplicationQuestionId");
          _ApplicationQuestionId = StructuralObject.SetValidValue(value);
          ReportPropertyChanged("ApplicationQuestionId");
        }
      }
    }
    private Nullable<global::System.Int64> _WebShoppingCartItemId;
    
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public global::System.Nullable<global::System.Int64> WebShoppingCartItemId
    {
      get
      {
        return _WebShoppingCartItemId;
      }
      set
      {
        if (_WebShoppingCartItemId != value)
        {
          ReportPropertyChanging("WebShoppingCartItemId");
          _WebShoppingCartItemId = StructuralObject.SetValidValue(value);
          ReportPropertyChanged("WebShoppingCartItemId");
        }
      }
    }
    /// <summary>
    /// This is the only 32-bit numeric property; the factory takes an Int32 and widens it to the
    /// nullable type here.
    /// </summary>
    private Nullable<global::System.Int32> _QuestionResponseSeq;
    
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public global::System.Nullable<global::System.Int32> QuestionResponseSeq
    {
      get
      {
        return _QuestionResponseSeq;
      }
      set
      {
        if (_QuestionResponseSeq != value)
        {
          ReportPropertyChanging("QuestionResponseSeq");
          _QuestionResponseSeq = StructuralObject.SetValidValue(value);
          ReportPropertyChanged("QuestionResponseSeq");
        }
      }
    }
    private Nullable<global::System.Int64> _ProductId;
    
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public global::System.Nullable<global::System.Int64> ProductId
    {
      get
      {
        return _ProductId;
      }
      set
      {
        if (_ProductId != value)
        {
          ReportPropertyChanging("ProductId");
          _ProductId = StructuralObject.SetValidValue(value);
          ReportPropertyChanged("ProductId");
        }
      }
    }
    private global::System.String _QuestionText;
    
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public global::System.String QuestionText
    {
      get
      {
        return _QuestionText;
      }
      set
      {
        if (_QuestionText != value)
        {
          ReportPropertyChanging("QuestionText");
          // QuestionText, AnswerText and AnswerSubcode, like NavigationKey, all pass true and so
          // accept null as well as an empty string.
          _QuestionText = StructuralObject.SetValidValue(value, true);
          ReportPropertyChanged("QuestionText");
        }
      }
    }
    private global::System.String _AnswerText;
    
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public global::System.String AnswerText
    {
      get
      {
        return _AnswerText;
      }
      set
      {
        if (_AnswerText != value)
        {
          ReportPropertyChanging("AnswerText");
          _AnswerText = StructuralObject.SetValidValue(value, true);
          ReportPropertyChanged("AnswerText");
        }
      }
    }
    private global::System.String _AnswerSubcode;
    
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public global::System.String AnswerSubcode
    {
      get
      {
        return _AnswerSubcode;
      }
      set
      {
        if (_AnswerSubcode != value)
        {
          ReportPropertyChanging("AnswerSubcode");
          _AnswerSubcode = StructuralObject.SetValidValue(value, true);
          ReportPropertyChanged("AnswerSubcode");
        }
      }
    }
    private Nullable<global::System.DateTime> _AnswerDate;
    
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public global::System.Nullable<global::System.DateTime> AnswerDate
    {
      get
      {
        return _AnswerDate;
      }
      set
      {
        // DateTime equality compares ticks only and ignores Kind, so replacing a local time with a
        // UTC value of the same ticks is treated as no change and leaves the stored Kind as it
        // was.
        if (_AnswerDate != value)
        {
          ReportPropertyChanging("AnswerDate");
          _AnswerDate = StructuralObject.SetValidValue(value);
          ReportPropertyChanged("AnswerDate");
        }
      }
    }
    private Nullable<global::System.DateTime> _CustomerResponseDate;
    
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public global::System.Nullable<global::System.DateTime> CustomerResponseDate
    {
      get
      {
        return _CustomerResponseDate;
      }
      set
      {
        if (_CustomerResponseDate != value)
        {
          ReportPropertyChanging("CustomerResponseDate");
          _CustomerResponseDate = StructuralObject.SetValidValue(value);
          ReportPropertyChanged("CustomerResponseDate");
        }
      }
    }
    private global::System.String _RateStructure;
    
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public global::System.String RateStructure
    {
      get
      {
        return _RateStructure;
      }
      set
      {
        if (_RateStructure != value)
        {
          ReportPropertyChanging("RateStructure");
          _RateStructure = StructuralObject.SetValidValue(value, true);
          ReportPropertyChanged("RateStructure");
        }
      }
    }
    /// <summary>
    /// UniqueId is an ordinary nullable column with EntityKeyProperty=false, so it takes no part in
    /// identity despite the factory requiring it.
    /// </summary>
    private Nullable<global::System.Int64> _UniqueId;
    
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public global::System.Nullable<global::System.Int64> UniqueId
    {
      get
      {
        return _UniqueId;
      }
      set
      {
        if (_UniqueId != value)
        {
          ReportPropertyChanging("UniqueId");
          _UniqueId = StructuralObject.SetValidValue(value);
          ReportPropertyChanged("UniqueId");
        }
      }
    }
    #endregion
    #region Navigation Properties
    
    /// <summary>
    /// The related object is excluded from XML and SOAP serialization but kept for DataContract
    /// serialization; the relationship name in this attribute is unqualified, while the string used
    /// in the accessors adds the namespace, and both must name the same association and the same
    /// target role.
    /// </summary>
    [XmlIgnoreAttribute()]
    [SoapIgnoreAttribute()]
    [DataMemberAttribute()]
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "AddListOfProductsToCartInput")]
    public AddListOfProductsToCartInput ProductCartItemQuestionnaire
    {
      get
      {
        // Returns whatever the relationship manager currently holds for this role, which is null
        // when no related entity is attached or loaded; nothing is fetched from the database here.
        return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "AddListOfProductsToCartInput").Value;
      }
      // Assigning through the reference's Value sets or replaces the link, and assigning null
      // removes it; the relationship manager updates both ends of the association.
      set
      {
        ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "AddListOfProductsToCartInput").Value = value;
      }
    }
    
    /// <summary>
    /// Exposes the EntityReference itself, hidden from designers by Browsable(false), so callers
    /// can reach its load and state members that the plain navigation property hides.
    /// </summary>
    [BrowsableAttribute(false)]
    [DataMemberAttribute()]
    public EntityReference<AddListOfProductsToCartInput> ProductCartItemQuestionnaireReference
    {
      get
      {
        // Repeated calls hand back the reference that the relationship manager holds for this
        // association and role.
        return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "AddListOfProductsToCartInput");
      }
      set
      {
        // A null value is ignored, so the existing reference stays in place; a non-null value is
        // handed to InitializeRelatedReference, which attaches a reference object that was built
        // apart from this entity, as when one is deserialized.
        if ((value != null))
        {
          ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AddListOfProductsToCartInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddListOfProductsToCartInputProductCartItemQuestionnaireToCartItemQuestionnaire", "AddListOfProductsToCartInput", value);
        }
      }
    }
    
    /// <summary>
    /// Same pattern as ProductCartItemQuestionnaire over a second association whose target type is
    /// AddShoppingCartItemAndQuestionnaireInput; its qualified name is written out again in each
    /// accessor below, so a rename must change all four strings.
    /// </summary>
    [XmlIgnoreAttribute()]
    [SoapIgnoreAttribute()]
    [DataMemberAttribute()]
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartItemQuestionnaire", "AddShoppingCartItemAndQuestionnaireInput")]
    public AddShoppingCartItemAndQuestionnaireInput ShoppingCartItemQuestionnaires
    {
      get
      {
        return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddShoppingCartItemAndQuestionnaireInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartItemQuestionnaire", "AddShoppingCartItemAndQuestionnaireInput").Value;
      }
      set
      {
        ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddShoppingCartItemAndQuestionnaireInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartItemQuestionnaire", "AddShoppingCartItemAndQuestionnaireInput").Value = value;
      }
    }
    
    /// <summary>
    /// Reference form of ShoppingCartItemQuestionnaires, hidden from designers by Browsable(false)
    /// and serialized with the DataContract.
    /// </summary>
    [BrowsableAttribute(false)]
    [DataMemberAttribute()]
    public EntityReference<AddShoppingCartItemAndQuestionnaireInput> ShoppingCartItemQuestionnairesReference
    {
      get
      {
        return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddShoppingCartItemAndQuestionnaireInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartItemQuestionnaire", "AddShoppingCartItemAndQuestionnaireInput");
      }
      set
      {
        // As with the first reference setter, null leaves the current reference untouched, so this
        // property cannot be used to clear the link; assign null to ShoppingCartItemQuestionnaires
        // for that.
        if ((value != null))
        {
          ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AddShoppingCartItemAndQuestionnaireInput>("Milerel.DataServices.EF.Model.Base.DataModel.AddShoppingCartItemAndQuestionnaireInputShoppingCartItemQuestionnairesToCartItemQuestionnaire", "AddShoppingCartItemAndQuestionnaireInput", value);
        }
      }
    }

    #endregion

  }
}
