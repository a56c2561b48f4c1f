namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class LinkedOrders {
        
        private System.Collections.Generic.List<RMAItemLink> rMAItemLinkField;
        
        public LinkedOrders() {
            this.rMAItemLinkField = new System.Collections.Generic.List<RMAItemLink>();
        }
        
        [System.Xml.Serialization.XmlElementAttribute("RMAItemLink")]
        public System.Collections.Generic.List<RMAItemLink> RMAItemLink {
            get {
                return this.rMAItemLinkField;
            }
            set {
                this.rMAItemLinkField = value;
            }
        }
    }
}
