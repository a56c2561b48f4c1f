namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class Addresses {
        
        private System.Collections.Generic.List<Address> addressField;
        
        public Addresses() {
            this.addressField = new System.Collections.Generic.List<Address>();
        }
        
        [System.Xml.Serialization.XmlElementAttribute("Address")]
        public System.Collections.Generic.List<Address> Address {
            get {
                return this.addressField;
            }
            set {
                this.addressField = value;
            }
        }
    }
}
