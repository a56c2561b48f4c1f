namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class OrderHistorys {
        
        private System.Collections.Generic.List<OrderHistory> orderHistoryField;
        
        public OrderHistorys() {
            this.orderHistoryField = new System.Collections.Generic.List<OrderHistory>();
        }
        
        [System.Xml.Serialization.XmlElementAttribute("OrderHistory")]
        public System.Collections.Generic.List<OrderHistory> OrderHistory {
            get {
                return this.orderHistoryField;
            }
            set {
                this.orderHistoryField = value;
            }
        }
    }
}
