namespace CALDERIX.Fishbowl.Client.Models.XML {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="FishbowlSDK")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="FishbowlSDK", IsNullable=false)]
    public class FbiMsgsRq {
        
        private System.Collections.Generic.List<object> itemsField;
        
        private string responseDataField;
        
        public FbiMsgsRq() {
            this.itemsField = new System.Collections.Generic.List<object>();
        }
        
        [System.Xml.Serialization.XmlElementAttribute("AddInventoryRq", typeof(AddInventoryRqType))]
        [System.Xml.Serialization.XmlElementAttribute("AddSOItemRq", typeof(AddSOItemRqType))]
        [System.Xml.Serialization.XmlElementAttribute("AdjustInventoryRq", typeof(AdjustInventoryRqType))]
        [System.Xml.Serialization.XmlElementAttribute("CalculateSORq", typeof(CalculateSORqType))]
        [System.Xml.Serialization.XmlElementAttribute("CarrierListRq", typeof(CarrierListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("CustomerGetRq", typeof(CustomerGetRqType))]
        [System.Xml.Serialization.XmlElementAttribute("CustomerListRq", typeof(CustomerListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("CustomerNameListRq", typeof(CustomerNameListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("CustomerSaveRq", typeof(CustomerSaveRqType))]
        [System.Xml.Serialization.XmlElementAttribute("CycleCountQueryRq", typeof(CycleCountQueryRqType))]
        [System.Xml.Serialization.XmlElementAttribute("CycleCountRq", typeof(CycleCountRqType))]
        [System.Xml.Serialization.XmlElementAttribute("DefLocListRq", typeof(DefLocListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("DefPartLocQueryRq", typeof(DefPartLocQueryRqType))]
        [System.Xml.Serialization.XmlElementAttribute("DiscountGetRq", typeof(DiscountGetRqType))]
        [System.Xml.Serialization.XmlElementAttribute("ExecuteQueryRq", typeof(ExecuteQueryRqType))]
        [System.Xml.Serialization.XmlElementAttribute("ExportListRq", typeof(ExportListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("ExportRq", typeof(ExportRqType))]
        [System.Xml.Serialization.XmlElementAttribute("FinishPickRq", typeof(FinishPickRqType))]
        [System.Xml.Serialization.XmlElementAttribute("GetAccountBalanceRq", typeof(GetAccountBalanceRqType))]
        [System.Xml.Serialization.XmlElementAttribute("GetAccountListRq", typeof(GetAccountListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("GetNextNumberRq", typeof(GetNextNumberRqType))]
        [System.Xml.Serialization.XmlElementAttribute("GetPOListRq", typeof(GetPOListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("GetPickRq", typeof(GetPickRqType))]
        [System.Xml.Serialization.XmlElementAttribute("GetReceiptRq", typeof(GetReceiptRqType))]
        [System.Xml.Serialization.XmlElementAttribute("GetSOListRq", typeof(GetSOListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("GetShipListRq", typeof(GetShipListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("GetShipNowListRq", typeof(GetShipNowListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("GetShipmentRq", typeof(GetShipmentRqType))]
        [System.Xml.Serialization.XmlElementAttribute("GetSystemPropertyRq", typeof(GetSystemPropertyRqType))]
        [System.Xml.Serialization.XmlElementAttribute("GetTotalInventoryRq", typeof(GetTotalInventoryRqType))]
        [System.Xml.Serialization.XmlElementAttribute("GetTransferOrderListRq", typeof(GetTransferOrderListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("GetWorkOrderRq", typeof(GetWorkOrderRqType))]
        [System.Xml.Serialization.XmlElementAttribute("HoldPickItemRq", typeof(HoldPickItemRqType))]
        [System.Xml.Serialization.XmlElementAttribute("ImportListRq", typeof(ImportListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("ImportRq", typeof(ImportRqType))]
        [System.Xml.Serialization.XmlElementAttribute("LoadSORq", typeof(LoadSORqType))]
        [System.Xml.Serialization.XmlElementAttribute("LoadTransferOrderRq", typeof(LoadTransferOrderRqType))]
        [System.Xml.Serialization.XmlElementAttribute("LocationGroupRq", typeof(LocationGroupRqType))]
        [System.Xml.Serialization.XmlElementAttribute("LocationQueryRq", typeof(LocationQueryRqType))]
        [System.Xml.Serialization.XmlElementAttribute("LoginRq", typeof(LoginRqType))]
        [System.Xml.Serialization.XmlElementAttribute("MakePaymentRq", typeof(MakePaymentRqType))]
        [System.Xml.Serialization.XmlElementAttribute("MoveRq", typeof(MoveRqType))]
        [System.Xml.Serialization.XmlElementAttribute("OpenModuleRq", typeof(OpenModuleRqType))]
        [System.Xml.Serialization.XmlElementAttribute("POSaveRq", typeof(SavePORqType))]
        [System.Xml.Serialization.XmlElementAttribute("PartCostRq", typeof(PartCostRqType))]
        [System.Xml.Serialization.XmlElementAttribute("PartGetRq", typeof(PartGetRqType))]
        [System.Xml.Serialization.XmlElementAttribute("PartQueryRq", typeof(PartQueryRqType))]
        [System.Xml.Serialization.XmlElementAttribute("PartSaveRq", typeof(PartSaveRqType))]
        [System.Xml.Serialization.XmlElementAttribute("PartTagQueryRq", typeof(PartTagQueryRqType))]
        [System.Xml.Serialization.XmlElementAttribute("PickQueryRq", typeof(PickQueryRqType))]
        [System.Xml.Serialization.XmlElementAttribute("PickRq", typeof(PickRqType))]
        [System.Xml.Serialization.XmlElementAttribute("PrintReportRq", typeof(PrintReportRqType))]
        [System.Xml.Serialization.XmlElementAttribute("ProductGetRq", typeof(ProductGetRqType))]
        [System.Xml.Serialization.XmlElementAttribute("ProductPriceRq", typeof(ProductPriceRqType))]
        [System.Xml.Serialization.XmlElementAttribute("ProductQueryRq", typeof(ProductQueryRqType))]
        [System.Xml.Serialization.XmlElementAttribute("ProductSaveRq", typeof(ProductSaveRqType))]
        [System.Xml.Serialization.XmlElementAttribute("QBClassListGetRq", typeof(QBClassListGetRqType))]
        [System.Xml.Serialization.XmlElementAttribute("QuickShipRq", typeof(QuickShipRqType))]
        [System.Xml.Serialization.XmlElementAttribute("ReceiveRq", typeof(ReceiveRqType))]
        [System.Xml.Serialization.XmlElementAttribute("ReceivingItemsRq", typeof(ReceivingItemsRqType))]
        [System.Xml.Serialization.XmlElementAttribute("ReceivingListRq", typeof(ReceivingListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("SOSaveRq", typeof(SaveSORqType))]
        [System.Xml.Serialization.XmlElementAttribute("SaveDiscountRq", typeof(SaveDiscountRqType))]
        [System.Xml.Serialization.XmlElementAttribute("SavePickRq", typeof(SavePickRqType))]
        [System.Xml.Serialization.XmlElementAttribute("SaveReceiptRq", typeof(SaveReceiptRqType))]
        [System.Xml.Serialization.XmlElementAttribute("SaveShipmentRq", typeof(SaveShipmentRqType))]
        [System.Xml.Serialization.XmlElementAttribute("SaveTaxRateRq", typeof(SaveTaxRateRqType))]
        [System.Xml.Serialization.XmlElementAttribute("SaveWorkOrderRq", typeof(SaveWorkOrderRqType))]
        [System.Xml.Serialization.XmlElementAttribute("SetDefPartLocRq", typeof(SetDefPartLocRqType))]
        [System.Xml.Serialization.XmlElementAttribute("SetSystemPropertyRq", typeof(SetSystemPropertyRqType))]
        [System.Xml.Serialization.XmlElementAttribute("ShipRq", typeof(ShipRqType))]
        [System.Xml.Serialization.XmlElementAttribute("TagInfoRq", typeof(TagInfoRqType))]
        [System.Xml.Serialization.XmlElementAttribute("TagQueryRq", typeof(TagQueryRqType))]
        [System.Xml.Serialization.XmlElementAttribute("TaxRateGetRq", typeof(TaxRateGetRqType))]
        [System.Xml.Serialization.XmlElementAttribute("TransferOrderSaveRq", typeof(TransferOrderSaveRqType))]
        [System.Xml.Serialization.XmlElementAttribute("UOMRq", typeof(UOMRqType))]
        [System.Xml.Serialization.XmlElementAttribute("VendorGetRq", typeof(VendorGetRqType))]
        [System.Xml.Serialization.XmlElementAttribute("VendorListRq", typeof(VendorListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("VendorNameListRq", typeof(VendorNameListRqType))]
        [System.Xml.Serialization.XmlElementAttribute("VendorSaveRq", typeof(VendorSaveRqType))]
        [System.Xml.Serialization.XmlElementAttribute("VoidSORq", typeof(VoidSORqType))]
        [System.Xml.Serialization.XmlElementAttribute("YieldRq", typeof(YieldRqType))]
        public System.Collections.Generic.List<object> Items {
            get {
                return this.itemsField;
            }
            set {
                this.itemsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlAttributeAttribute()]
        public string responseData {
            get {
                return this.responseDataField;
            }
            set {
                this.responseDataField = value;
            }
        }
    }
}
