Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="IntegrationSoap", [Namespace]:="http://www.lanrivia.example/")>  _
    Partial Public Class Integration
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds an Authentication instance for this proxy. It is private and no member in this
        ''' declaration exposes it, so only code inside Integration, in any of its partial parts,
        ''' can read or replace it, and each proxy instance keeps its own value. The class carries
        ''' DebuggerStepThrough, so stepping into its members in a debugger moves past them rather
        ''' than stopping inside. The binding attribute on the class gives the SOAP binding the name
        ''' IntegrationSoap.
        ''' </summary>
        Private authenticationValueField As Authentication
        
        ''' <summary>
        ''' Each SendOrPostCallback field in this list starts as Nothing, since none is initialized
        ''' here. Code that posts one of them must assign it first. The delegate takes a single
        ''' Object argument, which is the state supplied when the callback is posted. These are
        ''' instance fields, so two proxy instances never share a callback. The fields follow the
        ''' same order as the completion events further down. That order has no effect at run time,
        ''' but it makes a missing or extra entry easy to spot when the two lists are compared.
        ''' </summary>
        Private UpdateOrderUserIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Matches ClearOrderHoldCreditCompleted by name only. Nothing in this declaration links
        ''' the field to the event, so renaming either one means renaming the other by hand.
        ''' </summary>
        Private ClearOrderHoldCreditOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set and Clear hold-credit operations keep separate fields, so a delegate assigned here
        ''' has no effect on completions that go through the Clear field above.
        ''' </summary>
        Private SetOrderHoldCreditOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Spelled RemoteCodes with no underscore, unlike the many Remote_Code names later in the
        ''' list. A text search for one spelling will miss the other.
        ''' </summary>
        Private GetOrderRemoteCodesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Uses the same RemoteCodes spelling as the field above. It is a different field from
        ''' SetOrderStatusOperationCompleted near the end of the list, although both names begin
        ''' with SetOrderStatus.
        ''' </summary>
        Private SetOrderStatusForRemoteCodesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The order item callbacks start here. Get, Insert and Update each keep their own field,
        ''' so assigning one leaves the others as they were.
        ''' </summary>
        Private GetOrderItemsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Belongs to InsertOrderItemCompleted. It is not InsertOrderOperationCompleted at the end
        ''' of the list, which goes with whole-order inserts.
        ''' </summary>
        Private InsertOrderItemOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Separate from UpdateOrderItemForSyncOperationCompleted further down. The plain update
        ''' and the ForSync update of an order item never share a delegate.
        ''' </summary>
        Private UpdateOrderItemOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The order item image callbacks sit together from here down to the thumbnail field. The
        ''' ItemImage callbacks further down share no field with them, even though the names
        ''' overlap.
        ''' </summary>
        Private GetOrderItemImagesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertOrderItemImageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kept apart from UpdateOrderItemImageForSyncOperationCompleted, which appears among the
        ''' ForSync update fields further down.
        ''' </summary>
        Private UpdateOrderItemImageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The field name is the event name GetOrderItemImageByIDCompleted with Completed replaced
        ''' by OperationCompleted. That is the naming pattern used throughout the list, and it is
        ''' the only thing that ties a field to its event here.
        ''' </summary>
        Private GetOrderItemImageByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Keyed by JobItemID in its name, while the thumbnail field just below is keyed by ItemID.
        ''' Take care to match the right key word when looking up the paired event.
        ''' </summary>
        Private GetOrderItemImagesByJobItemIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Differs from GetFirstItemImageThumbnailByItemIDOperationCompleted further down only by
        ''' the word Order, yet it is a separate field with a separate event.
        ''' </summary>
        Private GetFirstOrderItemImageThumbnailByItemIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Several callback fields differ only in a ForSync, NoEmails, AndUpdateItemStock or
        ''' WithInStockCount part of the name. When adding or removing an operation by hand in a
        ''' partial declaration, check the full name rather than the prefix, or a completion can end
        ''' up posted through the wrong field.
        ''' </summary>
        Private GetSignatureImagesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateSignatureImage and InsertUpdateSignatureImageForSync below have separate fields,
        ''' just as they have separate events.
        ''' </summary>
        Private UpdateSignatureImageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The only name in the list that starts with InsertUpdate. Its event is
        ''' InsertUpdateSignatureImageForSyncCompleted, with the same prefix.
        ''' </summary>
        Private InsertUpdateSignatureImageForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSignatureImageByIDCompleted and is separate from the ForSync signature
        ''' field above.
        ''' </summary>
        Private GetSignatureImageByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetOrderTypesForSync and the plain GetOrderTypes field just below are two fields, one
        ''' for each of the two events.
        ''' </summary>
        Private GetOrderTypesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOrderTypesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Fields and Changes are two distinct order type sync operations. Each has its own field
        ''' here and its own event below.
        ''' </summary>
        Private GetOrderTypeFieldsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOrderTypeChangesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Separate from UpdatePaymentForSyncOperationCompleted further down. The get and the
        ''' update of payments for sync do not share a field.
        ''' </summary>
        Private GetPaymentsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' RemoteCode here has no underscore, matching the spelling of GetOrderRemoteCodes above
        ''' rather than the Remote_Code names elsewhere.
        ''' </summary>
        Private GetOrderPaymentsWithNoRemoteCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The variant with AndOrderTypeID in its name keeps its own field apart from the one just
        ''' above. A delegate set on one does not serve the other.
        ''' </summary>
        Private GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' InsertPayment and UpdatePayment each have a field here. The ForSync update further down
        ''' has a third, separate one.
        ''' </summary>
        Private InsertPaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdatePaymentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Appointment callbacks come as a ForSync get, an insert, an update and a ForSync update.
        ''' The JSUser callbacks below repeat that same set.
        ''' </summary>
        Private GetAppointmentsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertAppointmentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateAppointment and UpdateAppointmentForSync just below are separate fields, so a
        ''' delegate assigned to one is not used for the other.
        ''' </summary>
        Private UpdateAppointmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateAppointmentForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The appointment JSUser callbacks mirror the appointment callbacks above, one field per
        ''' operation.
        ''' </summary>
        Private GetAppointmentJSUsersForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertAppointmentJSUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateAppointmentJSUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Last of the appointment JSUser fields. It pairs with
        ''' UpdateAppointmentJSUserForSyncCompleted.
        ''' </summary>
        Private UpdateAppointmentJSUserForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Status lists for appointments and for orders have separate fields, and order statuses
        ''' have a ForSync and a plain one.
        ''' </summary>
        Private GetAppointmentStatusesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOrderStatusesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The plain order status fetch, kept apart from the ForSync field just above.
        ''' </summary>
        Private GetOrderStatusesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' User lookups by ID, by Remote_Code, by Remote_Code_LIKE and by name each have their own
        ''' field.
        ''' </summary>
        Private GetUserByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Remote_Code_LIKE keeps its underscores and capitals exactly as written. The event it
        ''' matches is GetUserByRemote_Code_LIKECompleted, spelled the same way.
        ''' </summary>
        Private GetUserByRemote_Code_LIKEOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserByNameOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetUsers and GetUsersForSync just below are two fields with two events.
        ''' </summary>
        Private GetUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUsersForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetFullUserByID is its own operation, separate from GetUserByID above despite the
        ''' similar name.
        ''' </summary>
        Private GetFullUserByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateUserHiddenItemCategories has one field and no ForSync partner in this list.
        ''' </summary>
        Private UpdateUserHiddenItemCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserGroupsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Payment method callbacks cover a ForSync get, a plain get, a lookup by ID and a lookup
        ''' by Remote_Code, each in its own field.
        ''' </summary>
        Private GetPaymentMethodsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPaymentMethodsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPaymentMethodByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Many record types have a ByRemote_Code lookup. Each type has its own field, so the
        ''' payment method lookup never shares a delegate with the tax code or item lookups.
        ''' </summary>
        Private GetPaymentMethodByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The payment terms names keep the plural Terms, including InsertPaymentTerms. The event
        ''' names use the same plural.
        ''' </summary>
        Private GetPaymentTermsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPaymentTermsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertPaymentTermsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Discount callbacks appear in two places in the list: this group of gets, inserts and
        ''' updates, and a run of ForSync discount fields further down.
        ''' </summary>
        Private GetDiscountByStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDiscountsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Discount items by status are a separate operation from discounts by status two fields
        ''' above.
        ''' </summary>
        Private GetDiscountItemByStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDiscountByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The WithOffset variant keeps its own field, just as it has its own event.
        ''' </summary>
        Private GetDiscountByIDWithOffsetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertDiscountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDiscountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The NoReturn update keeps a field apart from UpdateDiscount just above.
        ''' </summary>
        Private UpdateDiscountNoReturnOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDiscountByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ByBy is doubled in this name, and again in the customer, item category and item status
        ''' fields further down. Each field and its event share the doubled spelling.
        ''' </summary>
        Private SetDiscountStatusByByRemote_CodesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The ID lookup by Remote_Code is a separate operation from GetDiscountByRemote_Code two
        ''' fields above.
        ''' </summary>
        Private GetDiscountIDByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Order template callbacks run from here through the ForSync template fields, one field
        ''' per operation.
        ''' </summary>
        Private GetOrderTemplateByStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOrderTemplateItemByStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOrderTemplatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOrderTemplateByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The lookup by CustomerID is separate from the lookup by template ID just above.
        ''' </summary>
        Private GetOrderTemplateByCustomerIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertOrderTemplateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateOrderTemplateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The ForSync order template fields come after the insert and update fields. Template
        ''' items and templates each have their own ForSync field.
        ''' </summary>
        Private GetOrderTemplatesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOrderTemplateItemsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Tax code callbacks cover lookups by ID, by Remote_Code and by name, a plain list, an
        ''' insert, an update and a ForSync list, each in its own field.
        ''' </summary>
        Private GetTaxCodeByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTaxCodesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTaxCodeByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTaxCodeByNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertTaxCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateTaxCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetTaxCodesForSync and GetTaxCodes above are two fields with two events.
        ''' </summary>
        Private GetTaxCodesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' RemoveLicense, UpdateDevice and InsertEmail each have a single field, and none of them
        ''' has a ForSync partner in this list.
        ''' </summary>
        Private RemoveLicenseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDeviceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Survey callbacks run from here to the survey result thumbnail field, covering surveys,
        ''' questions, result statuses, results, answers and result images.
        ''' </summary>
        Private GetSurveysForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSurveyQuestionsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSurveyResultStatusesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSurveyResultsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSurveyResultAnswersForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' InsertSurveyResult and the two update fields after it are separate, so the plain and
        ''' ForSync updates never share a delegate.
        ''' </summary>
        Private InsertSurveyResultOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateSurveyResultOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateSurveyResultForSync is distinct from UpdateSurveyResult just above.
        ''' </summary>
        Private UpdateSurveyResultForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The survey result image fields repeat the pattern used for results: a ForSync get, an
        ''' insert, an update and a ForSync update.
        ''' </summary>
        Private GetSurveyResultImagesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertSurveyResultImageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateSurveyResultImageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateSurveyResultImageForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lookups of survey result images by image ID and by SurveyResultID are two operations
        ''' with two fields.
        ''' </summary>
        Private GetSurveyResultImageByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSurveyResultImagesBySurveyResultIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Named like the order item and item thumbnail fields but separate from both. Its event is
        ''' GetFirstSurveyResultImageThumbnailBySurveyResultIDCompleted.
        ''' </summary>
        Private GetFirstSurveyResultImageThumbnailBySurveyResultIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name uses the singular Template. Match it exactly when pairing it with
        ''' GetPrintTemplateForSyncCompleted.
        ''' </summary>
        Private GetPrintTemplateForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCustomFieldsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The ForSync discount fields sit here, apart from the discount fields earlier in the
        ''' list.
        ''' </summary>
        Private GetDiscountsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDiscountItemsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDiscountItemCustomFieldsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ShouldUserRebuild and UpdateUserForceRebuild further down are two separate fields with
        ''' two separate events.
        ''' </summary>
        Private ShouldUserRebuildOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A run of UpdateXForSync fields starts here for customers, addresses, item locations,
        ''' item categories, items and item images. Each is separate from the plain Update field for
        ''' the same record type.
        ''' </summary>
        Private UpdateCustomerForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateAddressForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateItemLocationForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateItemCategoryForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateItemForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The WithInStockCount variant keeps its own field apart from UpdateItemForSync just
        ''' above.
        ''' </summary>
        Private UpdateItemForSyncWithInStockCountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateItemInStock has no ForSync in its name although it sits among the ForSync fields.
        ''' It pairs with UpdateItemInStockCompleted.
        ''' </summary>
        Private UpdateItemInStockOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateItemImageForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The order callback fields in this block and at the end of the list are each tied to one
        ''' operation variant. Reusing one field for two variants would make both post through the
        ''' same delegate.
        ''' </summary>
        Private UpdateOrderForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name contains Update twice. Its event is
        ''' UpdateOrderAndUpdateItemStockForSyncCompleted, with the same doubled word.
        ''' </summary>
        Private UpdateOrderAndUpdateItemStockForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The ForSync update of an order item, separate from UpdateOrderItemOperationCompleted
        ''' near the top of the list.
        ''' </summary>
        Private UpdateOrderItemForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateOrderItemImageForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A third payment field, alongside InsertPayment and UpdatePayment earlier in the list.
        ''' </summary>
        Private UpdatePaymentForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateUserForceRebuildCompleted. The ShouldUserRebuild field above belongs to
        ''' a different operation.
        ''' </summary>
        Private UpdateUserForceRebuildOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' TestConnection and TestIntegration just below are two operations, each with its own
        ''' field and event.
        ''' </summary>
        Private TestConnectionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestIntegrationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetCompanyIDByCredentials is separate from GetCompany further down.
        ''' </summary>
        Private GetCompanyIDByCredentialsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertLogOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Remote_Code sits in the middle of this name. Its event is
        ''' GetIDRemote_CodePairsCompleted, written the same way.
        ''' </summary>
        Private GetIDRemote_CodePairsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SetRecordStatus has a generic name and is separate from the per-type
        ''' SetXStatusByByRemote_Codes fields.
        ''' </summary>
        Private SetRecordStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetThumbnailForImage is separate from the GetFirst thumbnail fields for order items,
        ''' survey results and items.
        ''' </summary>
        Private GetThumbnailForImageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Activity callbacks start here. Lookups by ID and by name and the insert each keep their
        ''' own field.
        ''' </summary>
        Private GetActivitiesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetActivityByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetActivityByNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertActivityOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Activity note callbacks include a ForSync get, a lookup by Remote_Code, an insert, an
        ''' update and a ForSync update.
        ''' </summary>
        Private GetActivityNotesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetActivityNoteByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertActivityNoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateActivityNoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateActivityNoteForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The activity note JSUser fields mirror the appointment JSUser fields above, with insert,
        ''' update and ForSync update each kept separate.
        ''' </summary>
        Private InsertActivityNoteJSUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateActivityNoteJSUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateActivityNoteJSUserForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Activity note notification fields follow the same insert, update and ForSync update
        ''' pattern.
        ''' </summary>
        Private InsertActivityNoteNotificationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateActivityNoteNotificationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateActivityNoteNotificationForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetCompany and UpdateCompany each have one field and no ForSync partner here.
        ''' </summary>
        Private GetCompanyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateCompanyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCustomersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Remote_Code in this name has an underscore, unlike RemoteCode in the order payment
        ''' fields earlier in the list.
        ''' </summary>
        Private GetCustomersWithNoRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCustomersWithAddressesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCustomersForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name begins with Is rather than Get. It pairs with IsCustomerNewCompleted.
        ''' </summary>
        Private IsCustomerNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCustomerByStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCustomerByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCustomerByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ID-by-Remote_Code lookups exist for customers, discounts, item categories, item
        ''' locations, items and orders, each with its own field.
        ''' </summary>
        Private GetCustomerIDByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Customer status by Remote_Codes, with the doubled ByBy kept exactly as written.
        ''' </summary>
        Private SetCustomerStatusByByRemote_CodesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Address callbacks cover an insert, an update, a lookup by ID, default shipping and
        ''' billing lookups, a ForSync list and a per-customer list.
        ''' </summary>
        Private InsertAddressOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateAddressOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAddressByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Default shipping and default billing address lookups are two fields, one for each event.
        ''' </summary>
        Private GetDefaultShippingAddressForCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDefaultBillingAddressForCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAddressesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAddressesForCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetFreightForSync has one field and is not part of the address group around it.
        ''' </summary>
        Private GetFreightForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Item category status by Remote_Codes, also spelled with ByBy.
        ''' </summary>
        Private SetItemCategoryStatusByByRemote_CodesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemCategoryByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemCategoriesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The lookup by Remote_Code and ParentID is separate from the lookup by Remote_Code alone
        ''' just below it.
        ''' </summary>
        Private GetItemCategoryByRemote_CodeAndParentIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemCategoryByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemCategoryByNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemCategoryIDByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertItemCategoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateItemCategoryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Item location callbacks cover lookups by ID and by Remote_Code, a ForSync list, a plain
        ''' list, an ID lookup, an insert and an update.
        ''' </summary>
        Private GetItemLocationByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemLocationsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemLocationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemLocationByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemLocationIDByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertItemLocationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateItemLocationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Item callbacks start here and run through the related item and alternate sales unit
        ''' fields.
        ''' </summary>
        Private GetItemByStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemsWithTaxCodesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemsForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetItemsForSyncWithID is separate from GetItemsForSync just above.
        ''' </summary>
        Private GetItemsForSyncWithIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemIDByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Item status by Remote_Codes, with the same ByBy spelling as the discount, customer and
        ''' item category fields.
        ''' </summary>
        Private SetItemStatusByByRemote_CodesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertItemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateItemOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The WithInStockCount and WithoutInStock updates each keep their own field apart from
        ''' UpdateItem.
        ''' </summary>
        Private UpdateItemWithInStockCountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateItemWithoutInStockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name starts with Order although it sits among the item fields. It pairs with
        ''' GetOrderItemQtyCompleted.
        ''' </summary>
        Private GetOrderItemQtyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' In_Stock has an underscore here, while InStock in the UpdateItem fields has none.
        ''' </summary>
        Private GetItemIn_StockTotalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Get and Set of related item IDs are two fields with two events.
        ''' </summary>
        Private GetRelatedItemIDsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetRelatedItemIDsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' InsertItemsAndRelatedItems uses the plural Items, and UpdateItemAndRelatedItems below
        ''' uses the singular Item. Both spellings must match their events exactly.
        ''' </summary>
        Private InsertItemsAndRelatedItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertRelatedItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateItemAndRelatedItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The lookup by Remote_Code and ItemLocationID is separate from GetItemByRemote_Code
        ''' above.
        ''' </summary>
        Private GetItemByRemote_CodeAndItemLocationIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Alternate sales units for one item by code and for several items are two operations with
        ''' two fields.
        ''' </summary>
        Private GetAlternateSalesUnitsForItemByCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAlternateSalesUnitsForItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertItemImageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateItemImageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemImageByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The WithDimensions variant is separate from GetItemImageByID just above.
        ''' </summary>
        Private GetItemImageByIDWithDimensionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemImagesByItemIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFirstItemImageThumbnailByItemIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemImagesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stock history callbacks cover a ForSync get, an insert, an update and a ForSync update,
        ''' followed by the variants that also update item stock.
        ''' </summary>
        Private GetItemStockHistoriesForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertItemStockHistoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateItemStockHistoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateItemStockHistoryForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The insert and update variants that also update item stock keep their own fields,
        ''' separate from the plain stock history fields above.
        ''' </summary>
        Private InsertItemStockHistoryAndUpdateItemStockOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateItemStockHistoryAndUpdateItemStockOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateItemStockHistoryAndUpdateItemStockForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetStatsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SetOrderStatus is separate from SetOrderStatusForRemoteCodes near the top of the list.
        ''' </summary>
        Private SetOrderStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBalanceForOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Order callbacks run from here to the end of the field list, one field per lookup or
        ''' insert.
        ''' </summary>
        Private GetOrdersForSyncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOrderByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOrderByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetOrdersByRemote_Code, with the plural Orders, is a different field from
        ''' GetOrderByRemote_Code just above.
        ''' </summary>
        Private GetOrdersByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Purchase_Order_No and Delivery_Date keep their underscores in this name and in its
        ''' event.
        ''' </summary>
        Private GetOrdersByPurchase_Order_NoAndDelivery_DateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOrdersByOrderStatusIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOrdersByOrderTypeIDAndOrderStatusIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOrderIDByRemote_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetOrderByCriteria uses the singular Order, and GetOrdersByCriteriaAndPaid below uses
        ''' the plural. Each has its own field.
        ''' </summary>
        Private GetOrderByCriteriaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOrdersByCriteriaAndPaidOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with InsertOrderCompleted. It is separate from InsertOrderItemOperationCompleted
        ''' near the top of the list.
        ''' </summary>
        Private InsertOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This starts as False because nothing in this declaration assigns it. It is an ordinary
        ''' per-instance field with no locking. A value set on one proxy instance is never seen by
        ''' another, and unsynchronized writes from several threads to one instance can race.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' One completion event follows for each operation. Raising a VB event that has no handlers
        ''' does nothing, so an unsubscribed completion is silently dropped. Handlers run in the
        ''' order they were added. Adding the same handler twice makes it run twice for a single
        ''' completion. If a handler throws, the exception leaves the code that raised the event,
        ''' and handlers added after it do not run for that completion. The proxy holds a reference
        ''' to every subscriber, so a form that subscribes stays reachable for as long as this proxy
        ''' lives unless it detaches with RemoveHandler.
        ''' </summary>
        Public Event UpdateOrderUserIDCompleted As UpdateOrderUserIDCompletedEventHandler
        
        ''' <summary>
        ''' Only code inside Integration can raise this event. Other code subscribes with
        ''' AddHandler, or with a Handles clause on a variable declared WithEvents, and each
        ''' subscription is tied to one proxy instance.
        ''' </summary>
        Public Event ClearOrderHoldCreditCompleted As ClearOrderHoldCreditCompletedEventHandler
        
        ''' <summary>
        ''' The Set hold-credit event is separate from the Clear one just above, so listening to one
        ''' never reports the other.
        ''' </summary>
        Public Event SetOrderHoldCreditCompleted As SetOrderHoldCreditCompletedEventHandler
        
        ''' <summary>
        ''' The RemoteCodes spelling has no underscore, matching
        ''' GetOrderRemoteCodesOperationCompleted.
        ''' </summary>
        Public Event GetOrderRemoteCodesCompleted As GetOrderRemoteCodesCompletedEventHandler
        
        ''' <summary>
        ''' This is not the same event as SetOrderStatusCompleted further down, even though both
        ''' names begin with SetOrderStatus.
        ''' </summary>
        Public Event SetOrderStatusForRemoteCodesCompleted As SetOrderStatusForRemoteCodesCompletedEventHandler
        
        ''' <summary>
        ''' The order item events start here, one for each order item operation.
        ''' </summary>
        Public Event GetOrderItemsForSyncCompleted As GetOrderItemsForSyncCompletedEventHandler
        
        ''' <summary>
        ''' InsertOrderItemCompleted is distinct from InsertOrderCompleted near the end of the list.
        ''' </summary>
        Public Event InsertOrderItemCompleted As InsertOrderItemCompletedEventHandler
        
        ''' <summary>
        ''' The plain update event. UpdateOrderItemForSyncCompleted further down reports the ForSync
        ''' update.
        ''' </summary>
        Public Event UpdateOrderItemCompleted As UpdateOrderItemCompletedEventHandler
        
        ''' <summary>
        ''' Order item image events run from here to the thumbnail event, separate from the
        ''' ItemImage events further down.
        ''' </summary>
        Public Event GetOrderItemImagesForSyncCompleted As GetOrderItemImagesForSyncCompletedEventHandler
        
        Public Event InsertOrderItemImageCompleted As InsertOrderItemImageCompletedEventHandler
        
        ''' <summary>
        ''' UpdateOrderItemImageForSyncCompleted further down is a separate event.
        ''' </summary>
        Public Event UpdateOrderItemImageCompleted As UpdateOrderItemImageCompletedEventHandler
        
        Public Event GetOrderItemImageByIDCompleted As GetOrderItemImageByIDCompletedEventHandler
        
        ''' <summary>
        ''' Keyed by JobItemID, while the thumbnail event just below is keyed by ItemID.
        ''' </summary>
        Public Event GetOrderItemImagesByJobItemIDCompleted As GetOrderItemImagesByJobItemIDCompletedEventHandler
        
        ''' <summary>
        ''' Differs only by the word Order from GetFirstItemImageThumbnailByItemIDCompleted further
        ''' down.
        ''' </summary>
        Public Event GetFirstOrderItemImageThumbnailByItemIDCompleted As GetFirstOrderItemImageThumbnailByItemIDCompletedEventHandler
        
        ''' <summary>
        ''' Signature image events follow. Each of the get, update and lookup operations reports
        ''' separately.
        ''' </summary>
        Public Event GetSignatureImagesForSyncCompleted As GetSignatureImagesForSyncCompletedEventHandler
        
        Public Event UpdateSignatureImageCompleted As UpdateSignatureImageCompletedEventHandler
        
        ''' <summary>
        ''' InsertUpdateSignatureImageForSync has only this one completion event, while
        ''' UpdateSignatureImage has its own event above it.
        ''' </summary>
        Public Event InsertUpdateSignatureImageForSyncCompleted As InsertUpdateSignatureImageForSyncCompletedEventHandler
        
        Public Event GetSignatureImageByIDCompleted As GetSignatureImageByIDCompletedEventHandler
        
        ''' <summary>
        ''' Many operations here come in pairs, a plain name and a ForSync name, for example
        ''' GetOrderTypes and GetOrderTypesForSync. Each member of a pair has its own event, and
        ''' subscribing to one never delivers the other's completion.
        ''' </summary>
        Public Event GetOrderTypesForSyncCompleted As GetOrderTypesForSyncCompletedEventHandler
        
        ''' <summary>
        ''' The plain GetOrderTypes event, distinct from the ForSync event just above.
        ''' </summary>
        Public Event GetOrderTypesCompleted As GetOrderTypesCompletedEventHandler
        
        ''' <summary>
        ''' Fields and Changes are two sync operations with two events.
        ''' </summary>
        Public Event GetOrderTypeFieldsForSyncCompleted As GetOrderTypeFieldsForSyncCompletedEventHandler
        
        Public Event GetOrderTypeChangesForSyncCompleted As GetOrderTypeChangesForSyncCompletedEventHandler
        
        ''' <summary>
        ''' GetPaymentsForSyncCompleted differs from UpdatePaymentForSyncCompleted further down.
        ''' </summary>
        Public Event GetPaymentsForSyncCompleted As GetPaymentsForSyncCompletedEventHandler
        
        ''' <summary>
        ''' RemoteCode in this name has no underscore.
        ''' </summary>
        Public Event GetOrderPaymentsWithNoRemoteCodeCompleted As GetOrderPaymentsWithNoRemoteCodeCompletedEventHandler
        
        ''' <summary>
        ''' The AndOrderTypeID variant has its own event and does not fire for the shorter operation
        ''' above.
        ''' </summary>
        Public Event GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompleted As GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompletedEventHandler
        
        ''' <summary>
        ''' Insert and Update payment events are separate from the ForSync payment update event
        ''' further down.
        ''' </summary>
        Public Event InsertPaymentCompleted As InsertPaymentCompletedEventHandler
        
        Public Event UpdatePaymentCompleted As UpdatePaymentCompletedEventHandler
        
        ''' <summary>
        ''' Appointment events cover a ForSync get, an insert, an update and a ForSync update.
        ''' </summary>
        Public Event GetAppointmentsForSyncCompleted As GetAppointmentsForSyncCompletedEventHandler
        
        Public Event InsertAppointmentCompleted As InsertAppointmentCompletedEventHandler
        
        Public Event UpdateAppointmentCompleted As UpdateAppointmentCompletedEventHandler
        
        ''' <summary>
        ''' Separate from UpdateAppointmentCompleted just above.
        ''' </summary>
        Public Event UpdateAppointmentForSyncCompleted As UpdateAppointmentForSyncCompletedEventHandler
        
        ''' <summary>
        ''' The appointment JSUser events mirror the appointment events.
        ''' </summary>
        Public Event GetAppointmentJSUsersForSyncCompleted As GetAppointmentJSUsersForSyncCompletedEventHandler
        
        Public Event InsertAppointmentJSUserCompleted As InsertAppointmentJSUserCompletedEventHandler
        
        Public Event UpdateAppointmentJSUserCompleted As UpdateAppointmentJSUserCompletedEventHandler
        
        ''' <summary>
        ''' Last of the appointment JSUser events.
        ''' </summary>
        Public Event UpdateAppointmentJSUserForSyncCompleted As UpdateAppointmentJSUserForSyncCompletedEventHandler
        
        ''' <summary>
        ''' Appointment and order status events are separate, and order statuses have both a ForSync
        ''' and a plain event.
        ''' </summary>
        Public Event GetAppointmentStatusesForSyncCompleted As GetAppointmentStatusesForSyncCompletedEventHandler
        
        Public Event GetOrderStatusesForSyncCompleted As GetOrderStatusesForSyncCompletedEventHandler
        
        ''' <summary>
        ''' The plain order status event, distinct from the ForSync one just above.
        ''' </summary>
        Public Event GetOrderStatusesCompleted As GetOrderStatusesCompletedEventHandler
        
        ''' <summary>
        ''' User lookups each report through their own event: by ID, by Remote_Code, by
        ''' Remote_Code_LIKE and by name.
        ''' </summary>
        Public Event GetUserByIDCompleted As GetUserByIDCompletedEventHandler
        
        ''' <summary>
        ''' GetUserByRemote_Code and GetUserByRemote_Code_LIKE are separate operations with separate
        ''' completion events.
        ''' </summary>
        Public Event GetUserByRemote_CodeCompleted As GetUserByRemote_CodeCompletedEventHandler
        
        Public Event GetUserByRemote_Code_LIKECompleted As GetUserByRemote_Code_LIKECompletedEventHandler
        
        ''' <summary>
        ''' GetUserByNameCompleted pairs with GetUserByNameOperationCompleted.
        ''' </summary>
        Public Event GetUserByNameCompleted As GetUserByNameCompletedEventHandler
        
        ''' <summary>
        ''' GetUsers and GetUsersForSync report separately.
        ''' </summary>
        Public Event GetUsersCompleted As GetUsersCompletedEventHandler
        
        Public Event GetUsersForSyncCompleted As GetUsersForSyncCompletedEventHandler
        
        ''' <summary>
        ''' GetFullUserByID has its own event, separate from GetUserByID.
        ''' </summary>
        Public Event GetFullUserByIDCompleted As GetFullUserByIDCompletedEventHandler
        
        Public Event UpdateUserHiddenItemCategoriesCompleted As UpdateUserHiddenItemCategoriesCompletedEventHandler
        
        ''' <summary>
        ''' GetUserGroupsForSync has a single event and no plain partner here.
        ''' </summary>
        Public Event GetUserGroupsForSyncCompleted As GetUserGroupsForSyncCompletedEventHandler
        
        ''' <summary>
        ''' Payment method events cover a ForSync get, a plain get, a lookup by ID and a lookup by
        ''' Remote_Code.
        ''' </summary>
        Public Event GetPaymentMethodsForSyncCompleted As GetPaymentMethodsForSyncCompletedEventHandler
        
        Public Event GetPaymentMethodsCompleted As GetPaymentMethodsCompletedEventHandler
        
        Public Event GetPaymentMethodByIDCompleted As GetPaymentMethodByIDCompletedEventHandler
        
        Public Event GetPaymentMethodByRemote_CodeCompleted As GetPaymentMethodByRemote_CodeCompletedEventHandler
        
        ''' <summary>
        ''' Payment terms events keep the plural Terms in every name.
        ''' </summary>
        Public Event GetPaymentTermsForSyncCompleted As GetPaymentTermsForSyncCompletedEventHandler
        
        Public Event GetPaymentTermsCompleted As GetPaymentTermsCompletedEventHandler
        
        Public Event InsertPaymentTermsCompleted As InsertPaymentTermsCompletedEventHandler
        
        ''' <summary>
        ''' The discount events begin here. The ForSync discount events appear further down.
        ''' </summary>
        Public Event GetDiscountByStatusCompleted As GetDiscountByStatusCompletedEventHandler
        
        Public Event GetDiscountsCompleted As GetDiscountsCompletedEventHandler
        
        ''' <summary>
        ''' The discount item event by status is separate from the discount event by status.
        ''' </summary>
        Public Event GetDiscountItemByStatusCompleted As GetDiscountItemByStatusCompletedEventHandler
        
        ''' <summary>
        ''' GetDiscountByID and GetDiscountByIDWithOffset are reported through different events, so
        ''' a handler attached to only one of them misses completions of the other.
        ''' </summary>
        Public Event GetDiscountByIDCompleted As GetDiscountByIDCompletedEventHandler
        
        Public Event GetDiscountByIDWithOffsetCompleted As GetDiscountByIDWithOffsetCompletedEventHandler
        
        ''' <summary>
        ''' InsertDiscountCompleted pairs with InsertDiscountOperationCompleted.
        ''' </summary>
        Public Event InsertDiscountCompleted As InsertDiscountCompletedEventHandler
        
        ''' <summary>
        ''' UpdateDiscount and UpdateDiscountNoReturn complete through separate events. Code that
        ''' switches between the two calls must also switch the event it listens to.
        ''' </summary>
        Public Event UpdateDiscountCompleted As UpdateDiscountCompletedEventHandler
        
        Public Event UpdateDiscountNoReturnCompleted As UpdateDiscountNoReturnCompletedEventHandler
        
        ''' <summary>
        ''' GetDiscountByRemote_Code reports separately from GetDiscountIDByRemote_Code just below.
        ''' </summary>
        Public Event GetDiscountByRemote_CodeCompleted As GetDiscountByRemote_CodeCompletedEventHandler
        
        ''' <summary>
        ''' The doubled word in this name is part of the member name as declared. Subscribers must
        ''' use it exactly as written, and the same applies to the matching customer, item category
        ''' and item events further down.
        ''' </summary>
        Public Event SetDiscountStatusByByRemote_CodesCompleted As SetDiscountStatusByByRemote_CodesCompletedEventHandler
        
        Public Event GetDiscountIDByRemote_CodeCompleted As GetDiscountIDByRemote_CodeCompletedEventHandler
        
        ''' <summary>
        ''' Order template events run from here through the ForSync template events.
        ''' </summary>
        Public Event GetOrderTemplateByStatusCompleted As GetOrderTemplateByStatusCompletedEventHandler
        
        Public Event GetOrderTemplateItemByStatusCompleted As GetOrderTemplateItemByStatusCompletedEventHandler
        
        Public Event GetOrderTemplatesCompleted As GetOrderTemplatesCompletedEventHandler
        
        Public Event GetOrderTemplateByIDCompleted As GetOrderTemplateByIDCompletedEventHandler
        
        ''' <summary>
        ''' The lookup by CustomerID has its own event, separate from the lookup by template ID.
        ''' </summary>
        Public Event GetOrderTemplateByCustomerIDCompleted As GetOrderTemplateByCustomerIDCompletedEventHandler
        
        Public Event InsertOrderTemplateCompleted As InsertOrderTemplateCompletedEventHandler
        
        Public Event UpdateOrderTemplateCompleted As UpdateOrderTemplateCompletedEventHandler
        
        ''' <summary>
        ''' The ForSync order template and template item events come after the insert and update
        ''' events.
        ''' </summary>
        Public Event GetOrderTemplatesForSyncCompleted As GetOrderTemplatesForSyncCompletedEventHandler
        
        Public Event GetOrderTemplateItemsForSyncCompleted As GetOrderTemplateItemsForSyncCompletedEventHandler
        
        ''' <summary>
        ''' Tax code events cover lookups by ID, by Remote_Code and by name, a list, an insert, an
        ''' update and a ForSync list.
        ''' </summary>
        Public Event GetTaxCodeByIDCompleted As GetTaxCodeByIDCompletedEventHandler
        
        Public Event GetTaxCodesCompleted As GetTaxCodesCompletedEventHandler
        
        Public Event GetTaxCodeByRemote_CodeCompleted As GetTaxCodeByRemote_CodeCompletedEventHandler
        
        Public Event GetTaxCodeByNameCompleted As GetTaxCodeByNameCompletedEventHandler
        
        Public Event InsertTaxCodeCompleted As InsertTaxCodeCompletedEventHandler
        
        Public Event UpdateTaxCodeCompleted As UpdateTaxCodeCompletedEventHandler
        
        Public Event GetTaxCodesForSyncCompleted As GetTaxCodesForSyncCompletedEventHandler
        
        ''' <summary>
        ''' RemoveLicense, UpdateDevice and InsertEmail each have a single event.
        ''' </summary>
        Public Event RemoveLicenseCompleted As RemoveLicenseCompletedEventHandler
        
        Public Event UpdateDeviceCompleted As UpdateDeviceCompletedEventHandler
        
        Public Event InsertEmailCompleted As InsertEmailCompletedEventHandler
        
        ''' <summary>
        ''' Survey events run from here to the survey result thumbnail event.
        ''' </summary>
        Public Event GetSurveysForSyncCompleted As GetSurveysForSyncCompletedEventHandler
        
        Public Event GetSurveyQuestionsForSyncCompleted As GetSurveyQuestionsForSyncCompletedEventHandler
        
        Public Event GetSurveyResultStatusesForSyncCompleted As GetSurveyResultStatusesForSyncCompletedEventHandler
        
        Public Event GetSurveyResultsForSyncCompleted As GetSurveyResultsForSyncCompletedEventHandler
        
        Public Event GetSurveyResultAnswersForSyncCompleted As GetSurveyResultAnswersForSyncCompletedEventHandler
        
        Public Event InsertSurveyResultCompleted As InsertSurveyResultCompletedEventHandler
        
        ''' <summary>
        ''' UpdateSurveyResult and UpdateSurveyResultForSync report through separate events.
        ''' </summary>
        Public Event UpdateSurveyResultCompleted As UpdateSurveyResultCompletedEventHandler
        
        Public Event UpdateSurveyResultForSyncCompleted As UpdateSurveyResultForSyncCompletedEventHandler
        
        Public Event GetSurveyResultImagesForSyncCompleted As GetSurveyResultImagesForSyncCompletedEventHandler
        
        ''' <summary>
        ''' The survey result image events repeat the result pattern: insert, update and ForSync
        ''' update.
        ''' </summary>
        Public Event InsertSurveyResultImageCompleted As InsertSurveyResultImageCompletedEventHandler
        
        Public Event UpdateSurveyResultImageCompleted As UpdateSurveyResultImageCompletedEventHandler
        
        Public Event UpdateSurveyResultImageForSyncCompleted As UpdateSurveyResultImageForSyncCompletedEventHandler
        
        Public Event GetSurveyResultImageByIDCompleted As GetSurveyResultImageByIDCompletedEventHandler
        
        ''' <summary>
        ''' Lookups of survey result images by SurveyResultID and by image ID have separate events.
        ''' </summary>
        Public Event GetSurveyResultImagesBySurveyResultIDCompleted As GetSurveyResultImagesBySurveyResultIDCompletedEventHandler
        
        Public Event GetFirstSurveyResultImageThumbnailBySurveyResultIDCompleted As GetFirstSurveyResultImageThumbnailBySurveyResultIDCompletedEventHandler
        
        ''' <summary>
        ''' The name uses the singular Template.
        ''' </summary>
        Public Event GetPrintTemplateForSyncCompleted As GetPrintTemplateForSyncCompletedEventHandler
        
        Public Event GetCustomFieldsForSyncCompleted As GetCustomFieldsForSyncCompletedEventHandler
        
        ''' <summary>
        ''' ForSync discount events sit here, apart from the discount events earlier in the list.
        ''' </summary>
        Public Event GetDiscountsForSyncCompleted As GetDiscountsForSyncCompletedEventHandler
        
        Public Event GetDiscountItemsForSyncCompleted As GetDiscountItemsForSyncCompletedEventHandler
        
        Public Event GetDiscountItemCustomFieldsForSyncCompleted As GetDiscountItemCustomFieldsForSyncCompletedEventHandler
        
        ''' <summary>
        ''' ShouldUserRebuild and UpdateUserForceRebuild report through separate events.
        ''' </summary>
        Public Event ShouldUserRebuildCompleted As ShouldUserRebuildCompletedEventHandler
        
        ''' <summary>
        ''' A run of UpdateXForSync events starts here, each separate from the plain Update event
        ''' for the same record type.
        ''' </summary>
        Public Event UpdateCustomerForSyncCompleted As UpdateCustomerForSyncCompletedEventHandler
        
        Public Event UpdateAddressForSyncCompleted As UpdateAddressForSyncCompletedEventHandler
        
        Public Event UpdateItemLocationForSyncCompleted As UpdateItemLocationForSyncCompletedEventHandler
        
        Public Event UpdateItemCategoryForSyncCompleted As UpdateItemCategoryForSyncCompletedEventHandler
        
        Public Event UpdateItemForSyncCompleted As UpdateItemForSyncCompletedEventHandler
        
        ''' <summary>
        ''' The WithInStockCount variant of the ForSync item update has its own event.
        ''' </summary>
        Public Event UpdateItemForSyncWithInStockCountCompleted As UpdateItemForSyncWithInStockCountCompletedEventHandler
        
        ''' <summary>
        ''' UpdateItemInStock has no ForSync in its name but sits among the ForSync events.
        ''' </summary>
        Public Event UpdateItemInStockCompleted As UpdateItemInStockCompletedEventHandler
        
        Public Event UpdateItemImageForSyncCompleted As UpdateItemImageForSyncCompletedEventHandler
        
        ''' <summary>
        ''' The ForSync order update events follow.
        ''' </summary>
        Public Event UpdateOrderForSyncCompleted As UpdateOrderForSyncCompletedEventHandler
        
        Public Event UpdateOrderAndUpdateItemStockForSyncCompleted As UpdateOrderAndUpdateItemStockForSyncCompletedEventHandler
        
        ''' <summary>
        ''' The ForSync order item update is distinct from UpdateOrderItemCompleted near the top.
        ''' </summary>
        Public Event UpdateOrderItemForSyncCompleted As UpdateOrderItemForSyncCompletedEventHandler
        
        Public Event UpdateOrderItemImageForSyncCompleted As UpdateOrderItemImageForSyncCompletedEventHandler
        
        ''' <summary>
        ''' The ForSync payment update is separate from UpdatePaymentCompleted.
        ''' </summary>
        Public Event UpdatePaymentForSyncCompleted As UpdatePaymentForSyncCompletedEventHandler
        
        Public Event UpdateUserForceRebuildCompleted As UpdateUserForceRebuildCompletedEventHandler
        
        ''' <summary>
        ''' TestConnection and TestIntegration each raise their own event.
        ''' </summary>
        Public Event TestConnectionCompleted As TestConnectionCompletedEventHandler
        
        Public Event TestIntegrationCompleted As TestIntegrationCompletedEventHandler
        
        ''' <summary>
        ''' GetCompanyIDByCredentials is separate from GetCompany further down.
        ''' </summary>
        Public Event GetCompanyIDByCredentialsCompleted As GetCompanyIDByCredentialsCompletedEventHandler
        
        Public Event InsertLogCompleted As InsertLogCompletedEventHandler
        
        ''' <summary>
        ''' Remote_Code sits in the middle of this name.
        ''' </summary>
        Public Event GetIDRemote_CodePairsCompleted As GetIDRemote_CodePairsCompletedEventHandler
        
        ''' <summary>
        ''' The generic SetRecordStatus event is separate from the per-type status events.
        ''' </summary>
        Public Event SetRecordStatusCompleted As SetRecordStatusCompletedEventHandler
        
        ''' <summary>
        ''' Separate from the GetFirst thumbnail events.
        ''' </summary>
        Public Event GetThumbnailForImageCompleted As GetThumbnailForImageCompletedEventHandler
        
        ''' <summary>
        ''' Activity events start here, with gets by ID and by name and an insert.
        ''' </summary>
        Public Event GetActivitiesForSyncCompleted As GetActivitiesForSyncCompletedEventHandler
        
        Public Event GetActivityByIDCompleted As GetActivityByIDCompletedEventHandler
        
        Public Event GetActivityByNameCompleted As GetActivityByNameCompletedEventHandler
        
        Public Event InsertActivityCompleted As InsertActivityCompletedEventHandler
        
        ''' <summary>
        ''' Activity note events include a ForSync get, a lookup by Remote_Code, an insert, an
        ''' update and a ForSync update.
        ''' </summary>
        Public Event GetActivityNotesForSyncCompleted As GetActivityNotesForSyncCompletedEventHandler
        
        Public Event GetActivityNoteByRemote_CodeCompleted As GetActivityNoteByRemote_CodeCompletedEventHandler
        
        Public Event InsertActivityNoteCompleted As InsertActivityNoteCompletedEventHandler
        
        Public Event UpdateActivityNoteCompleted As UpdateActivityNoteCompletedEventHandler
        
        Public Event UpdateActivityNoteForSyncCompleted As UpdateActivityNoteForSyncCompletedEventHandler
        
        ''' <summary>
        ''' The activity note JSUser events mirror the appointment JSUser events.
        ''' </summary>
        Public Event InsertActivityNoteJSUserCompleted As InsertActivityNoteJSUserCompletedEventHandler
        
        Public Event UpdateActivityNoteJSUserCompleted As UpdateActivityNoteJSUserCompletedEventHandler
        
        Public Event UpdateActivityNoteJSUserForSyncCompleted As UpdateActivityNoteJSUserForSyncCompletedEventHandler
        
        ''' <summary>
        ''' Activity note notification events follow the same insert, update and ForSync update
        ''' pattern.
        ''' </summary>
        Public Event InsertActivityNoteNotificationCompleted As InsertActivityNoteNotificationCompletedEventHandler
        
        Public Event UpdateActivityNoteNotificationCompleted As UpdateActivityNoteNotificationCompletedEventHandler
        
        Public Event UpdateActivityNoteNotificationForSyncCompleted As UpdateActivityNoteNotificationForSyncCompletedEventHandler
        
        ''' <summary>
        ''' GetCompany and UpdateCompany each have one event.
        ''' </summary>
        Public Event GetCompanyCompleted As GetCompanyCompletedEventHandler
        
        Public Event UpdateCompanyCompleted As UpdateCompanyCompletedEventHandler
        
        ''' <summary>
        ''' Customer events run from here through the customer status, insert and update events.
        ''' </summary>
        Public Event GetCustomersCompleted As GetCustomersCompletedEventHandler
        
        ''' <summary>
        ''' Remote_Code here has an underscore, unlike RemoteCode in the payment events.
        ''' </summary>
        Public Event GetCustomersWithNoRemote_CodeCompleted As GetCustomersWithNoRemote_CodeCompletedEventHandler
        
        Public Event GetCustomersWithAddressesCompleted As GetCustomersWithAddressesCompletedEventHandler
        
        Public Event GetCustomersForSyncCompleted As GetCustomersForSyncCompletedEventHandler
        
        ''' <summary>
        ''' The name begins with Is rather than Get.
        ''' </summary>
        Public Event IsCustomerNewCompleted As IsCustomerNewCompletedEventHandler
        
        Public Event GetCustomerByStatusCompleted As GetCustomerByStatusCompletedEventHandler
        
        Public Event GetCustomerByIDCompleted As GetCustomerByIDCompletedEventHandler
        
        Public Event GetCustomerByRemote_CodeCompleted As GetCustomerByRemote_CodeCompletedEventHandler
        
        ''' <summary>
        ''' The ID lookup by Remote_Code is separate from the full lookup just above.
        ''' </summary>
        Public Event GetCustomerIDByRemote_CodeCompleted As GetCustomerIDByRemote_CodeCompletedEventHandler
        
        ''' <summary>
        ''' Uses the doubled ByBy, like the discount, item category and item status events.
        ''' </summary>
        Public Event SetCustomerStatusByByRemote_CodesCompleted As SetCustomerStatusByByRemote_CodesCompletedEventHandler
        
        Public Event InsertCustomerCompleted As InsertCustomerCompletedEventHandler
        
        Public Event UpdateCustomerCompleted As UpdateCustomerCompletedEventHandler
        
        ''' <summary>
        ''' Address events cover insert, update, lookup by ID, default shipping and billing, a
        ''' ForSync list and a per-customer list.
        ''' </summary>
        Public Event InsertAddressCompleted As InsertAddressCompletedEventHandler
        
        Public Event UpdateAddressCompleted As UpdateAddressCompletedEventHandler
        
        Public Event GetAddressByIDCompleted As GetAddressByIDCompletedEventHandler
        
        ''' <summary>
        ''' The shipping and billing default lookups report separately.
        ''' </summary>
        Public Event GetDefaultShippingAddressForCustomerCompleted As GetDefaultShippingAddressForCustomerCompletedEventHandler
        
        Public Event GetDefaultBillingAddressForCustomerCompleted As GetDefaultBillingAddressForCustomerCompletedEventHandler
        
        Public Event GetAddressesForSyncCompleted As GetAddressesForSyncCompletedEventHandler
        
        Public Event GetAddressesForCustomerCompleted As GetAddressesForCustomerCompletedEventHandler
        
        ''' <summary>
        ''' GetFreightForSync has a single event.
        ''' </summary>
        Public Event GetFreightForSyncCompleted As GetFreightForSyncCompletedEventHandler
        
        ''' <summary>
        ''' The item category status event uses the doubled ByBy spelling.
        ''' </summary>
        Public Event SetItemCategoryStatusByByRemote_CodesCompleted As SetItemCategoryStatusByByRemote_CodesCompletedEventHandler
        
        Public Event GetItemCategoryByIDCompleted As GetItemCategoryByIDCompletedEventHandler
        
        Public Event GetItemCategoriesCompleted As GetItemCategoriesCompletedEventHandler
        
        Public Event GetItemCategoriesForSyncCompleted As GetItemCategoriesForSyncCompletedEventHandler
        
        ''' <summary>
        ''' The Remote_CodeAndParentID lookup is separate from the Remote_Code-only lookup below it.
        ''' </summary>
        Public Event GetItemCategoryByRemote_CodeAndParentIDCompleted As GetItemCategoryByRemote_CodeAndParentIDCompletedEventHandler
        
        Public Event GetItemCategoryByRemote_CodeCompleted As GetItemCategoryByRemote_CodeCompletedEventHandler
        
        Public Event GetItemCategoryByNameCompleted As GetItemCategoryByNameCompletedEventHandler
        
        Public Event GetItemCategoryIDByRemote_CodeCompleted As GetItemCategoryIDByRemote_CodeCompletedEventHandler
        
        Public Event InsertItemCategoryCompleted As InsertItemCategoryCompletedEventHandler
        
        Public Event UpdateItemCategoryCompleted As UpdateItemCategoryCompletedEventHandler
        
        ''' <summary>
        ''' Item location events cover lookups, lists, an insert and an update.
        ''' </summary>
        Public Event GetItemLocationByIDCompleted As GetItemLocationByIDCompletedEventHandler
        
        Public Event GetItemLocationsForSyncCompleted As GetItemLocationsForSyncCompletedEventHandler
        
        Public Event GetItemLocationsCompleted As GetItemLocationsCompletedEventHandler
        
        Public Event GetItemLocationByRemote_CodeCompleted As GetItemLocationByRemote_CodeCompletedEventHandler
        
        Public Event GetItemLocationIDByRemote_CodeCompleted As GetItemLocationIDByRemote_CodeCompletedEventHandler
        
        Public Event InsertItemLocationCompleted As InsertItemLocationCompletedEventHandler
        
        Public Event UpdateItemLocationCompleted As UpdateItemLocationCompletedEventHandler
        
        ''' <summary>
        ''' Item events run from here through the related item and alternate sales unit events.
        ''' </summary>
        Public Event GetItemByStatusCompleted As GetItemByStatusCompletedEventHandler
        
        Public Event GetItemsWithTaxCodesCompleted As GetItemsWithTaxCodesCompletedEventHandler
        
        Public Event GetItemsCompleted As GetItemsCompletedEventHandler
        
        Public Event GetItemsForSyncCompleted As GetItemsForSyncCompletedEventHandler
        
        ''' <summary>
        ''' GetItemsForSyncWithID is separate from GetItemsForSync above it.
        ''' </summary>
        Public Event GetItemsForSyncWithIDCompleted As GetItemsForSyncWithIDCompletedEventHandler
        
        Public Event GetItemByIDCompleted As GetItemByIDCompletedEventHandler
        
        Public Event GetItemByRemote_CodeCompleted As GetItemByRemote_CodeCompletedEventHandler
        
        Public Event GetItemIDByRemote_CodeCompleted As GetItemIDByRemote_CodeCompletedEventHandler
        
        ''' <summary>
        ''' The item status event uses the doubled ByBy spelling.
        ''' </summary>
        Public Event SetItemStatusByByRemote_CodesCompleted As SetItemStatusByByRemote_CodesCompletedEventHandler
        
        Public Event InsertItemCompleted As InsertItemCompletedEventHandler
        
        ''' <summary>
        ''' UpdateItem, UpdateItemWithInStockCount and UpdateItemWithoutInStock each report
        ''' completion only through their own event. The same separation applies to
        ''' UpdateItemForSync, UpdateItemForSyncWithInStockCount and UpdateItemInStock earlier in
        ''' the list.
        ''' </summary>
        Public Event UpdateItemCompleted As UpdateItemCompletedEventHandler
        
        Public Event UpdateItemWithInStockCountCompleted As UpdateItemWithInStockCountCompletedEventHandler
        
        Public Event UpdateItemWithoutInStockCompleted As UpdateItemWithoutInStockCompletedEventHandler
        
        ''' <summary>
        ''' The name starts with Order although it sits among the item events.
        ''' </summary>
        Public Event GetOrderItemQtyCompleted As GetOrderItemQtyCompletedEventHandler
        
        ''' <summary>
        ''' In_Stock has an underscore here, while the UpdateItem events write InStock without one.
        ''' </summary>
        Public Event GetItemIn_StockTotalCompleted As GetItemIn_StockTotalCompletedEventHandler
        
        ''' <summary>
        ''' Get and Set of related item IDs report through separate events.
        ''' </summary>
        Public Event GetRelatedItemIDsCompleted As GetRelatedItemIDsCompletedEventHandler
        
        Public Event SetRelatedItemIDsCompleted As SetRelatedItemIDsCompletedEventHandler
        
        ''' <summary>
        ''' InsertItemsAndRelatedItems uses the plural Items, and UpdateItemAndRelatedItems uses the
        ''' singular Item.
        ''' </summary>
        Public Event InsertItemsAndRelatedItemsCompleted As InsertItemsAndRelatedItemsCompletedEventHandler
        
        Public Event InsertRelatedItemsCompleted As InsertRelatedItemsCompletedEventHandler
        
        Public Event UpdateItemAndRelatedItemsCompleted As UpdateItemAndRelatedItemsCompletedEventHandler
        
        ''' <summary>
        ''' The lookup by Remote_Code and ItemLocationID is separate from GetItemByRemote_Code.
        ''' </summary>
        Public Event GetItemByRemote_CodeAndItemLocationIDCompleted As GetItemByRemote_CodeAndItemLocationIDCompletedEventHandler
        
        ''' <summary>
        ''' The single-item and multi-item alternate sales unit lookups have separate events.
        ''' </summary>
        Public Event GetAlternateSalesUnitsForItemByCodeCompleted As GetAlternateSalesUnitsForItemByCodeCompletedEventHandler
        
        Public Event GetAlternateSalesUnitsForItemsCompleted As GetAlternateSalesUnitsForItemsCompletedEventHandler
        
        ''' <summary>
        ''' Item image events run from here to the ForSync item image event.
        ''' </summary>
        Public Event InsertItemImageCompleted As InsertItemImageCompletedEventHandler
        
        Public Event UpdateItemImageCompleted As UpdateItemImageCompletedEventHandler
        
        Public Event GetItemImageByIDCompleted As GetItemImageByIDCompletedEventHandler
        
        ''' <summary>
        ''' The WithDimensions lookup reports separately from GetItemImageByID.
        ''' </summary>
        Public Event GetItemImageByIDWithDimensionsCompleted As GetItemImageByIDWithDimensionsCompletedEventHandler
        
        Public Event GetItemImagesByItemIDCompleted As GetItemImagesByItemIDCompletedEventHandler
        
        Public Event GetFirstItemImageThumbnailByItemIDCompleted As GetFirstItemImageThumbnailByItemIDCompletedEventHandler
        
        Public Event GetItemImagesForSyncCompleted As GetItemImagesForSyncCompletedEventHandler
        
        ''' <summary>
        ''' Stock history events start with the ForSync get.
        ''' </summary>
        Public Event GetItemStockHistoriesForSyncCompleted As GetItemStockHistoriesForSyncCompletedEventHandler
        
        Public Event InsertItemStockHistoryCompleted As InsertItemStockHistoryCompletedEventHandler
        
        Public Event UpdateItemStockHistoryCompleted As UpdateItemStockHistoryCompletedEventHandler
        
        Public Event UpdateItemStockHistoryForSyncCompleted As UpdateItemStockHistoryForSyncCompletedEventHandler
        
        ''' <summary>
        ''' The stock history operations here and just above each have their own event. Subscribing
        ''' to InsertItemStockHistoryCompleted does not report completions of
        ''' InsertItemStockHistoryAndUpdateItemStock, and the update variants, with or without
        ''' ForSync, are likewise reported separately.
        ''' </summary>
        Public Event InsertItemStockHistoryAndUpdateItemStockCompleted As InsertItemStockHistoryAndUpdateItemStockCompletedEventHandler
        
        Public Event UpdateItemStockHistoryAndUpdateItemStockCompleted As UpdateItemStockHistoryAndUpdateItemStockCompletedEventHandler
        
        Public Event UpdateItemStockHistoryAndUpdateItemStockForSyncCompleted As UpdateItemStockHistoryAndUpdateItemStockForSyncCompletedEventHandler
        
        ''' <summary>
        ''' GetStatsCompleted pairs with GetStatsOperationCompleted.
        ''' </summary>
        Public Event GetStatsCompleted As GetStatsCompletedEventHandler
        
        ''' <summary>
        ''' Separate from SetOrderStatusForRemoteCodesCompleted near the top of the list.
        ''' </summary>
        Public Event SetOrderStatusCompleted As SetOrderStatusCompletedEventHandler
        
        ''' <summary>
        ''' GetBalanceForOrder has a single event.
        ''' </summary>
        Public Event GetBalanceForOrderCompleted As GetBalanceForOrderCompletedEventHandler
        
        ''' <summary>
        ''' Order lookup events run from here to the insert events.
        ''' </summary>
        Public Event GetOrdersForSyncCompleted As GetOrdersForSyncCompletedEventHandler
        
        Public Event GetOrderByIDCompleted As GetOrderByIDCompletedEventHandler
        
        ''' <summary>
        ''' GetOrderByRemote_Code and GetOrdersByRemote_Code differ by one letter and raise
        ''' different events. A handler attached to one is never called for the other.
        ''' </summary>
        Public Event GetOrderByRemote_CodeCompleted As GetOrderByRemote_CodeCompletedEventHandler
        
        Public Event GetOrdersByRemote_CodeCompleted As GetOrdersByRemote_CodeCompletedEventHandler
        
        ''' <summary>
        ''' Purchase_Order_No and Delivery_Date keep their underscores in this event name.
        ''' </summary>
        Public Event GetOrdersByPurchase_Order_NoAndDelivery_DateCompleted As GetOrdersByPurchase_Order_NoAndDelivery_DateCompletedEventHandler
        
        ''' <summary>
        ''' Lookups by OrderStatusID and by OrderTypeID together with OrderStatusID report
        ''' separately.
        ''' </summary>
        Public Event GetOrdersByOrderStatusIDCompleted As GetOrdersByOrderStatusIDCompletedEventHandler
        
        Public Event GetOrdersByOrderTypeIDAndOrderStatusIDCompleted As GetOrdersByOrderTypeIDAndOrderStatusIDCompletedEventHandler
        
        ''' <summary>
        ''' The order ID lookup by Remote_Code is separate from the full lookups above.
        ''' </summary>
        Public Event GetOrderIDByRemote_CodeCompleted As GetOrderIDByRemote_CodeCompletedEventHandler
        
        ''' <summary>
        ''' GetOrderByCriteria uses the singular Order, and GetOrdersByCriteriaAndPaid the plural.
        ''' </summary>
        Public Event GetOrderByCriteriaCompleted As GetOrderByCriteriaCompletedEventHandler
        
        Public Event GetOrdersByCriteriaAndPaidCompleted As GetOrdersByCriteriaAndPaidCompletedEventHandler
        
        ''' <summary>
        ''' The four insert variants that start here are separate operations, each with its own
        ''' event. A handler on InsertOrderCompleted is not called when
        ''' InsertOrderAndUpdateItemStock, InsertOrderNoEmails or
        ''' InsertOrderAndUpdateItemStockNoEmails completes. Code that picks a variant at run time
        ''' must subscribe to the event that matches it.
        ''' </summary>
        Public Event InsertOrderCompleted As InsertOrderCompletedEventHandler
        
        ''' <summary>
        ''' This variant also names UpdateItemStock, and it reports only here.
        ''' </summary>
        Public Event InsertOrderAndUpdateItemStockCompleted As InsertOrderAndUpdateItemStockCompletedEventHandler
        
        ''' <summary>
        ''' The NoEmails insert variant has its own event.
        ''' </summary>
        Public Event InsertOrderNoEmailsCompleted As InsertOrderNoEmailsCompletedEventHandler
        
        ''' <summary>
        ''' The longest insert variant combines AndUpdateItemStock and NoEmails in one name.
        ''' </summary>
        Public Event InsertOrderAndUpdateItemStockNoEmailsCompleted As InsertOrderAndUpdateItemStockNoEmailsCompletedEventHandler
        
        ''' <summary>
        ''' UpdateOrders and UpdateOrder differ by one letter but are distinct operations with
        ''' distinct events. The same holds for the other update variants below and for
        ''' UpdateOrderForSync and UpdateOrderAndUpdateItemStockForSync earlier in the list. Each
        ''' completion is reported only through its own event.
        ''' </summary>
        Public Event UpdateOrdersCompleted As UpdateOrdersCompletedEventHandler
        
        ''' <summary>
        ''' UpdateOrder with the singular name reports here and not through UpdateOrdersCompleted.
        ''' </summary>
        Public Event UpdateOrderCompleted As UpdateOrderCompletedEventHandler
        
        ''' <summary>
        ''' The AndUpdateItemStock update reports here, separate from the ForSync variant earlier in
        ''' the list.
        ''' </summary>
        Public Event UpdateOrderAndUpdateItemStockCompleted As UpdateOrderAndUpdateItemStockCompletedEventHandler
        
        ''' <summary>
        ''' The NoEmails update has its own event.
        ''' </summary>
        Public Event UpdateOrderNoEmailsCompleted As UpdateOrderNoEmailsCompletedEventHandler
        
        ''' <summary>
        ''' Last event in the class. It combines AndUpdateItemStock and NoEmails, the same as the
        ''' matching insert variant above.
        ''' </summary>
        Public Event UpdateOrderAndUpdateItemStockNoEmailsCompleted As UpdateOrderAndUpdateItemStockNoEmailsCompletedEventHandler
        
    End Class
    
End Namespace
