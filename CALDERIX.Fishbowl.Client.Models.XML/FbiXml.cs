namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class FbiXml {
        
        private Ticket ticketField;
        
        private FbiMsgsRq fbiMsgsRqField;
        
        private FbiMsgsRs fbiMsgsRsField;
        
        public Ticket Ticket {
            get {
                return this.ticketField;
            }
            set {
                this.ticketField = value;
            }
        }
        
        public FbiMsgsRq FbiMsgsRq {
            get {
                return this.fbiMsgsRqField;
            }
            set {
                this.fbiMsgsRqField = value;
            }
        }
        
        public FbiMsgsRs FbiMsgsRs {
            get {
                return this.fbiMsgsRsField;
            }
            set {
                this.fbiMsgsRsField = value;
            }
        }
    }
}
