namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class FbiMsgsRs {
        
        private System.Collections.Generic.List<object> itemsField;
        
        private string newMessageSetIDField;
        
        private string statusCodeField;
        
        private string statusMessageField;
        
        public FbiMsgsRs() {
            this.itemsField = new System.Collections.Generic.List<object>();
        }
        
        [System.Xml.Serialization.XmlElementAttribute("AddInventoryRs", typeof(AddInventoryRsType))]
        [System.Xml.Serialization.XmlElementAttribute("AddSOItemRs", typeof(AddSOItemRsType))]
        [System.Xml.Serialization.XmlElementAttribute("AdjustInventoryRs", typeof(AdjustInventoryRsType))]
        [System.Xml.Serialization.XmlElementAttribute("CalculateSORs", typeof(CalculateSORsType))]
        [System.Xml.Serialization.XmlElementAttribute("CarrierListRs", typeof(CarrierListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("CustomerGetRs", typeof(CustomerGetRsType))]
        [System.Xml.Serialization.XmlElementAttribute("CustomerListRs", typeof(CustomerListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("CustomerNameListRs", typeof(CustomerNameListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("CustomerSaveRs", typeof(CustomerSaveRsType))]
        [System.Xml.Serialization.XmlElementAttribute("CycleCountQueryRs", typeof(CycleCountQueryRsType))]
        [System.Xml.Serialization.XmlElementAttribute("CycleCountRs", typeof(CycleCountRsType))]
        [System.Xml.Serialization.XmlElementAttribute("DefLocListRs", typeof(DefLocListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("DefPartLocQueryRs", typeof(DefPartLocQueryRsType))]
        [System.Xml.Serialization.XmlElementAttribute("DiscountGetRs", typeof(DiscountGetRsType))]
        [System.Xml.Serialization.XmlElementAttribute("ExecuteQueryRs", typeof(ExecuteQueryRsType))]
        [System.Xml.Serialization.XmlElementAttribute("ExportListRs", typeof(ExportListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("ExportRs", typeof(ExportRsType))]
        [System.Xml.Serialization.XmlElementAttribute("FinishPickRs", typeof(FinishPickRsType))]
        [System.Xml.Serialization.XmlElementAttribute("GetAccountBalanceRs", typeof(GetAccountBalanceRsType))]
        [System.Xml.Serialization.XmlElementAttribute("GetAccountListRs", typeof(GetAccountListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("GetNextNumberRs", typeof(GetNextNumberRsType))]
        [System.Xml.Serialization.XmlElementAttribute("GetPOListRs", typeof(GetPOListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("GetPickRs", typeof(GetPickRsType))]
        [System.Xml.Serialization.XmlElementAttribute("GetReceiptRs", typeof(GetReceiptRsType))]
        [System.Xml.Serialization.XmlElementAttribute("GetSOListRs", typeof(GetSOListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("GetShipListRs", typeof(GetShipListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("GetShipNowListRs", typeof(GetShipNowListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("GetShipmentRs", typeof(GetShipmentRsType))]
        [System.Xml.Serialization.XmlElementAttribute("GetSystemPropertyRs", typeof(GetSystemPropertyRsType))]
        [System.Xml.Serialization.XmlElementAttribute("GetTotalInventoryRs", typeof(GetTotalInventoryRsType))]
        [System.Xml.Serialization.XmlElementAttribute("GetTransferOrderListRs", typeof(GetTransferOrderListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("GetWorkOrderRs", typeof(GetWorkOrderRsType))]
        [System.Xml.Serialization.XmlElementAttribute("HoldPickItemRs", typeof(HoldPickItemRsType))]
        [System.Xml.Serialization.XmlElementAttribute("ImportListRs", typeof(ImportListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("ImportRs", typeof(ImportRsType))]
        [System.Xml.Serialization.XmlElementAttribute("LoadSORs", typeof(LoadSORsType))]
        [System.Xml.Serialization.XmlElementAttribute("LoadTransferOrderRs", typeof(LoadTransferOrderRsType))]
        [System.Xml.Serialization.XmlElementAttribute("LocationGroupRs", typeof(LocationGroupRsType))]
        [System.Xml.Serialization.XmlElementAttribute("LocationQueryRs", typeof(LocationQueryRsType))]
        [System.Xml.Serialization.XmlElementAttribute("LoginRs", typeof(LoginRsType))]
        [System.Xml.Serialization.XmlElementAttribute("MakePaymentRs", typeof(MakePaymentRsType))]
        [System.Xml.Serialization.XmlElementAttribute("MessageRs", typeof(MessageRsType))]
        [System.Xml.Serialization.XmlElementAttribute("MoveRs", typeof(MoveRsType))]
        [System.Xml.Serialization.XmlElementAttribute("OpenModuleRs", typeof(OpenModuleRsType))]
        [System.Xml.Serialization.XmlElementAttribute("POSaveRs", typeof(SavePORsType))]
        [System.Xml.Serialization.XmlElementAttribute("PartCostRs", typeof(PartCostRsType))]
        [System.Xml.Serialization.XmlElementAttribute("PartGetRs", typeof(PartGetRsType))]
        [System.Xml.Serialization.XmlElementAttribute("PartQueryRs", typeof(PartQueryRsType))]
        [System.Xml.Serialization.XmlElementAttribute("PartSaveRs", typeof(PartSaveRsType))]
        [System.Xml.Serialization.XmlElementAttribute("PartTagQueryRs", typeof(PartTagQueryRsType))]
        [System.Xml.Serialization.XmlElementAttribute("PickQueryRs", typeof(PickQueryRsType))]
        [System.Xml.Serialization.XmlElementAttribute("PickRs", typeof(PickRsType))]
        [System.Xml.Serialization.XmlElementAttribute("PrintReportRs", typeof(PrintReportRsType))]
        [System.Xml.Serialization.XmlElementAttribute("ProductGetRs", typeof(ProductGetRsType))]
        [System.Xml.Serialization.XmlElementAttribute("ProductPriceRs", typeof(ProductPriceRsType))]
        [System.Xml.Serialization.XmlElementAttribute("ProductQueryRs", typeof(ProductQueryRsType))]
        [System.Xml.Serialization.XmlElementAttribute("ProductSaveRs", typeof(ProductSaveRsType))]
        [System.Xml.Serialization.XmlElementAttribute("QBClassListGetRs", typeof(QBClassListGetRsType))]
        [System.Xml.Serialization.XmlElementAttribute("QuickShipRs", typeof(QuickShipRsType))]
        [System.Xml.Serialization.XmlElementAttribute("ReceiveRs", typeof(ReceiveRsType))]
        [System.Xml.Serialization.XmlElementAttribute("ReceivingItemsRs", typeof(ReceivingItemsRsType))]
        [System.Xml.Serialization.XmlElementAttribute("ReceivingListRs", typeof(ReceivingListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("SaveDiscountRs", typeof(SaveDiscountRsType))]
        [System.Xml.Serialization.XmlElementAttribute("SavePickRs", typeof(SavePickRsType))]
        [System.Xml.Serialization.XmlElementAttribute("SaveReceiptRs", typeof(SaveReceiptRsType))]
        [System.Xml.Serialization.XmlElementAttribute("SaveSORs", typeof(SaveSORsType))]
        [System.Xml.Serialization.XmlElementAttribute("SaveShipmentRs", typeof(SaveShipmentRsType))]
        [System.Xml.Serialization.XmlElementAttribute("SaveTaxRateRs", typeof(SaveTaxRateRsType))]
        [System.Xml.Serialization.XmlElementAttribute("SaveWorkOrderRs", typeof(SaveWorkOrderRsType))]
        [System.Xml.Serialization.XmlElementAttribute("SetDefPartLocRs", typeof(SetDefPartLocRsType))]
        [System.Xml.Serialization.XmlElementAttribute("SetSystemPropertyRs", typeof(SetSystemPropertyRsType))]
        [System.Xml.Serialization.XmlElementAttribute("ShipRs", typeof(ShipRsType))]
        [System.Xml.Serialization.XmlElementAttribute("TagInfoRs", typeof(TagInfoRsType))]
        [System.Xml.Serialization.XmlElementAttribute("TagQueryRs", typeof(TagQueryRsType))]
        [System.Xml.Serialization.XmlElementAttribute("TaxRateGetRs", typeof(TaxRateGetRsType))]
        [System.Xml.Serialization.XmlElementAttribute("TransferOrderSaveRs", typeof(TransferOrderSaveRsType))]
        [System.Xml.Serialization.XmlElementAttribute("UOMRs", typeof(UOMRsType))]
        [System.Xml.Serialization.XmlElementAttribute("VendorGetRs", typeof(VendorGetRsType))]
        [System.Xml.Serialization.XmlElementAttribute("VendorListRs", typeof(VendorListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("VendorNameListRs", typeof(VendorNameListRsType))]
        [System.Xml.Serialization.XmlElementAttribute("VendorSaveRs", typeof(VendorSaveRsType))]
        [System.Xml.Serialization.XmlElementAttribute("VoidSORs", typeof(VoidSORsType))]
        [System.Xml.Serialization.XmlElementAttribute("YieldRs", typeof(YieldRsType))]
        public System.Collections.Generic.List<object> Items {
            get {
                return this.itemsField;
            }
            set {
                this.itemsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlAttributeAttribute()]
        public string newMessageSetID {
            get {
                return this.newMessageSetIDField;
            }
            set {
                this.newMessageSetIDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlAttributeAttribute(DataType="integer")]
        public string statusCode {
            get {
                return this.statusCodeField;
            }
            set {
                this.statusCodeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlAttributeAttribute()]
        public string statusMessage {
            get {
                return this.statusMessageField;
            }
            set {
                this.statusMessageField = value;
            }
        }
    }
}
