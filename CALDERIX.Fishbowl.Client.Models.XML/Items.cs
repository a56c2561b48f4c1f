namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class Items {
        
        private System.Collections.Generic.List<SalesOrderItem> salesOrderItemField;
        
        public Items() {
            this.salesOrderItemField = new System.Collections.Generic.List<SalesOrderItem>();
        }
        
        [System.Xml.Serialization.XmlElementAttribute("SalesOrderItem")]
        public System.Collections.Generic.List<SalesOrderItem> SalesOrderItem {
            get {
                return this.salesOrderItemField;
            }
            set {
                this.salesOrderItemField = value;
            }
        }
    }
}
