namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class AddressInformationList {
        
        private System.Collections.Generic.List<AddressInformation> addressInformationField;
        
        public AddressInformationList() {
            this.addressInformationField = new System.Collections.Generic.List<AddressInformation>();
        }
        
        [System.Xml.Serialization.XmlElementAttribute("AddressInformation")]
        public System.Collections.Generic.List<AddressInformation> AddressInformation {
            get {
                return this.addressInformationField;
            }
            set {
                this.addressInformationField = value;
            }
        }
    }
}
