using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Data.Services.Providers;
using System.Diagnostics;
using System.Linq.Expressions;
using System.Xml.Serialization;
using CALNENIX.Shared;

namespace Milerel.DataServices.Business.Base.MilerelSSO
{
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.0")]
        [System.SerializableAttribute()]
        [System.Diagnostics.DebuggerStepThroughAttribute()]
        [System.ComponentModel.DesignerCategoryAttribute("code")]
        [System.Xml.Serialization.XmlTypeAttribute(Namespace = "http://TIMSSSSO/webservice")]
        public class SSOVendorCustomerResult : object, System.ComponentModel.INotifyPropertyChanged
        {
            
            private bool vendorCustomerAlreadyExistField;
            
            private string usernameField;
            
            private string emailField;
            
            private string vendorCustomerIdField;
            
            private string vendorUserNameField;

            private string customerIdField;
            
            private string[] errorsField;

            [System.Xml.Serialization.XmlElementAttribute(Order=0)]
            public bool VendorCustomerAlreadyExist
            {
                get
                {
                    return this.vendorCustomerAlreadyExistField;
                }
                set
                {
                    this.vendorCustomerAlreadyExistField = value;
                    this.RaisePropertyChanged("VendorCustomerAlreadyExist");
                }
            }
            
            [System.Xml.Serialization.XmlElementAttribute(Order=1)]
            public string Username
            {
                get
                {
                    return this.usernameField;
                }
                set
                {
                    this.usernameField = value;
                    this.RaisePropertyChanged("Username");
                }
            }
            
            [System.Xml.Serialization.XmlElementAttribute(Order=2)]
            public string Email
            {
                get
                {
                    return this.emailField;
                }
                set
                {
                    this.emailField = value;
                    this.RaisePropertyChanged("Email");
                }
            }
            
            [System.Xml.Serialization.XmlElementAttribute(Order=3)]
            public string VendorCustomerId
            {
                get
                {
                    return this.vendorCustomerIdField;
                }
                set
                {
                    this.vendorCustomerIdField = value;
                    this.RaisePropertyChanged("VendorCustomerId");
                }
            }
            
            [System.Xml.Serialization.XmlElementAttribute(Order=4)]
            public string VendorUserName
            {
                get
                {
                    return this.vendorUserNameField;
                }
                set
                {
                    this.vendorUserNameField = value;
                    this.RaisePropertyChanged("VendorUserName");
                }
            }

            [System.Xml.Serialization.XmlElementAttribute(Order = 5)]
            public string CustomerId
            {
                get
                {
                    return this.customerIdField;
                }
                set
                {
                    this.customerIdField = value;
                    this.RaisePropertyChanged("CustomerId");
                }
            }
            
            [System.Xml.Serialization.XmlArrayAttribute(Order=6)]
            public string[] Errors
            {
                get
                {
                    return this.errorsField;
                }
                set
                {
                    this.errorsField = value;
                    this.RaisePropertyChanged("Errors");
                }
            }
            
            public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;
            
            protected void RaisePropertyChanged(string propertyName)
            {
                System.ComponentModel.PropertyChangedEventHandler propertyChanged = this.PropertyChanged;
                if ((propertyChanged != null))
                {
                    propertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(propertyName));
                }
            }
        }
}
