' Declares the callback signatures and shared enums for asynchronous calls to a SOAP web service
' built on System.Web.Services, whose proxy methods raise a completion event and pass a typed
' event-args object to a handler of the matching delegate. Each delegate takes the sender plus one
' specific completed-event-args type; handlers read that object's result and should check its
' Error and Cancelled state first. Delegates typed with plain AsyncCompletedEventArgs carry only
' error, cancellation and user state, no result value. The enums are exchanged with the service
' through XmlSerializer, so their member names are the values that travel in the XML. Option
' Strict Off permits late binding and implicit narrowing conversions across the file.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler1(ByVal sender As Object, ByVal e As BooleanStatusCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler2(ByVal sender As Object, ByVal e As BooleanOutcomeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler3(ByVal sender As Object, ByVal e As ItemImageCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler4(ByVal sender As Object, ByVal e As OrderItemImageCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler5(ByVal sender As Object, ByVal e As SurveyResultImageItemCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler6(ByVal sender As Object, ByVal e As FreightsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler7(ByVal sender As Object, ByVal e As OrderPaymentsCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler8(ByVal sender As Object, ByVal e As OrderPaymentsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler9(ByVal sender As Object, ByVal e As RecordsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler10(ByVal sender As Object, ByVal e As RecordCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler11(ByVal sender As Object, ByVal e As TaxCodeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler12(ByVal sender As Object, ByVal e As TaxCodeResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler13(ByVal sender As Object, ByVal e As TaxCodeSingleCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler14(ByVal sender As Object, ByVal e As TaxCodesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler15(ByVal sender As Object, ByVal e As CountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler16(ByVal sender As Object, ByVal e As FlagCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler17(ByVal sender As Object, ByVal e As StringResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler18(ByVal sender As Object, ByVal e As LookupCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler19(ByVal sender As Object, ByVal e As SettingsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler20(ByVal sender As Object, ByVal e As ValuesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler21(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler22(ByVal sender As Object, ByVal e As FullUserCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler23(ByVal sender As Object, ByVal e As IdCodePairsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler24(ByVal sender As Object, ByVal e As ItemCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler25(ByVal sender As Object, ByVal e As OrdersCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler26(ByVal sender As Object, ByVal e As OrderListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler27(ByVal sender As Object, ByVal e As OrderSearchCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler28(ByVal sender As Object, ByVal e As TaxCodesCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler29(ByVal sender As Object, ByVal e As BytesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler30(ByVal sender As Object, ByVal e As UserCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler31(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler32(ByVal sender As Object, ByVal e As IntegerCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler33(ByVal sender As Object, ByVal e As IntegerResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler34(ByVal sender As Object, ByVal e As IntegerCountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler35(ByVal sender As Object, ByVal e As OrderCompletedEventArgs1)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler36(ByVal sender As Object, ByVal e As BooleanResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler37(ByVal sender As Object, ByVal e As BooleanSuccessCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler38(ByVal sender As Object, ByVal e As OrderCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler39(ByVal sender As Object, ByVal e As ActivitiesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler40(ByVal sender As Object, ByVal e As ActivityCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler41(ByVal sender As Object, ByVal e As ActivityDetailCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler42(ByVal sender As Object, ByVal e As ActivityNoteCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler43(ByVal sender As Object, ByVal e As ItemLookupCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler44(ByVal sender As Object, ByVal e As ItemBatchCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler45(ByVal sender As Object, ByVal e As ItemRecordCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler46(ByVal sender As Object, ByVal e As ItemCategoriesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler47(ByVal sender As Object, ByVal e As OrderBatchCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler48(ByVal sender As Object, ByVal e As OrderArrayResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler49(ByVal sender As Object, ByVal e As OrderStatusArrayResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler50(ByVal sender As Object, ByVal e As OrderStatusListResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler51(ByVal sender As Object, ByVal e As UserLookupCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler52(ByVal sender As Object, ByVal e As UsersCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler53(ByVal sender As Object, ByVal e As UserRecordCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler54(ByVal sender As Object, ByVal e As JSGroupsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler55(ByVal sender As Object, ByVal e As IntResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler56(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler57(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler58(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler59(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler60(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler61(ByVal sender As Object, ByVal e As OrderResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler62(ByVal sender As Object, ByVal e As OrderFetchResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler63(ByVal sender As Object, ByVal e As OrderSaveResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler64(ByVal sender As Object, ByVal e As ActivityNoteArrayResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler65(ByVal sender As Object, ByVal e As AddressResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler66(ByVal sender As Object, ByVal e As AddressArrayResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler67(ByVal sender As Object, ByVal e As ItemCategoryArrayResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler68(ByVal sender As Object, ByVal e As ItemCategoryResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler69(ByVal sender As Object, ByVal e As ItemCategoryFetchResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler70(ByVal sender As Object, ByVal e As OrderTemplateArrayResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler71(ByVal sender As Object, ByVal e As OrderTemplateResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler72(ByVal sender As Object, ByVal e As OrderTemplateSaveResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler73(ByVal sender As Object, ByVal e As UserArrayResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler74(ByVal sender As Object, ByVal e As FullUserArrayResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler75(ByVal sender As Object, ByVal e As IntFetchResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler76(ByVal sender As Object, ByVal e As RebuildReasonResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler77(ByVal sender As Object, ByVal e As IntCountResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler78(ByVal sender As Object, ByVal e As BoolResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler79(ByVal sender As Object, ByVal e As OrderCreateResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler80(ByVal sender As Object, ByVal e As BoolLookupResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler81(ByVal sender As Object, ByVal e As BoolCheckResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler82(ByVal sender As Object, ByVal e As BoolStatusResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler83(ByVal sender As Object, ByVal e As AddressListResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler84(ByVal sender As Object, ByVal e As AppointmentJSUserArrayResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler85(ByVal sender As Object, ByVal e As AppointmentArrayResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler86(ByVal sender As Object, ByVal e As AppointmentStatusArrayResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler87(ByVal sender As Object, ByVal e As ItemCategoryLookupResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler88(ByVal sender As Object, ByVal e As ItemCategoryGetResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler89(ByVal sender As Object, ByVal e As IntIdResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler90(ByVal sender As Object, ByVal e As IntRowCountResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler91(ByVal sender As Object, ByVal e As OrderTemplateItemResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler92(ByVal sender As Object, ByVal e As OrderTemplateItemArrayResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler93(ByVal sender As Object, ByVal e As OrderTemplateListResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler94(ByVal sender As Object, ByVal e As OrderTemplateBatchResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler95(ByVal sender As Object, ByVal e As IntLookupResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler96(ByVal sender As Object, ByVal e As IntTotalResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler97(ByVal sender As Object, ByVal e As IntNumberResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler98(ByVal sender As Object, ByVal e As IntValueResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler99(ByVal sender As Object, ByVal e As BoolFetchResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler100(ByVal sender As Object, ByVal e As BoolFlagResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler101(ByVal sender As Object, ByVal e As BoolEnabledResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler102(ByVal sender As Object, ByVal e As BoolActiveResultEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler103(ByVal sender As Object, ByVal e As BooleanResultCompletedEventArgs1)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler104(ByVal sender As Object, ByVal e As OrderResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler105(ByVal sender As Object, ByVal e As OrderArrayResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler106(ByVal sender As Object, ByVal e As NullableDecimalResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler107(ByVal sender As Object, ByVal e As CompanyArrayResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler108(ByVal sender As Object, ByVal e As IntegerResultCompletedEventArgs1)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler109(ByVal sender As Object, ByVal e As ItemImageResultCompletedEventArgs1)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler110(ByVal sender As Object, ByVal e As ItemImageResultCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler111(ByVal sender As Object, ByVal e As ItemImageArrayResultCompletedEventArgs1)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler112(ByVal sender As Object, ByVal e As OrderTypeChangeArrayResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler113(ByVal sender As Object, ByVal e As OrderTypeFieldArrayResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler114(ByVal sender As Object, ByVal e As OrderTypeArrayResultCompletedEventArgs1)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler115(ByVal sender As Object, ByVal e As AppointmentResultCompletedEventArgs1)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler116(ByVal sender As Object, ByVal e As AppointmentJSUserResultCompletedEventArgs1)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler117(ByVal sender As Object, ByVal e As IntegerResultCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler118(ByVal sender As Object, ByVal e As BooleanResultCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler119(ByVal sender As Object, ByVal e As BooleanResultCompletedEventArgs3)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler120(ByVal sender As Object, ByVal e As BooleanResultCompletedEventArgs4)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler121(ByVal sender As Object, ByVal e As OrderTemplateResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler122(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler123(ByVal sender As Object, ByVal e As BooleanResultCompletedEventArgs6)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler124(ByVal sender As Object, ByVal e As BooleanResultCompletedEventArgs7)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler125(ByVal sender As Object, ByVal e As CustomerResultCompletedEventArgs1)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler126(ByVal sender As Object, ByVal e As CustomerResultCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler127(ByVal sender As Object, ByVal e As CustomerResultCompletedEventArgs3)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler128(ByVal sender As Object, ByVal e As IntegerResultCompletedEventArgs3)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler129(ByVal sender As Object, ByVal e As ItemImageArrayResultCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler130(ByVal sender As Object, ByVal e As DoubleResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler131(ByVal sender As Object, ByVal e As ItemLocationResultCompletedEventArgs1)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler132(ByVal sender As Object, ByVal e As ItemLocationResultCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler133(ByVal sender As Object, ByVal e As OrderTypeArrayResultCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler134(ByVal sender As Object, ByVal e As PaymentMethodResultCompletedEventArgs1)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler135(ByVal sender As Object, ByVal e As PaymentMethodResultCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler136(ByVal sender As Object, ByVal e As PaymentMethodArrayResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler137(ByVal sender As Object, ByVal e As DiscountResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler138(ByVal sender As Object, ByVal e As IntegerResultCompletedEventArgs4)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler139(ByVal sender As Object, ByVal e As IntegerResultCompletedEventArgs5)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler140(ByVal sender As Object, ByVal e As IntegerResultCompletedEventArgs6)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler141(ByVal sender As Object, ByVal e As BooleanResultCompletedEventArgs5)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler142(ByVal sender As Object, ByVal e As AppointmentResultCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler143(ByVal sender As Object, ByVal e As AppointmentResultCompletedEventArgs3)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler144(ByVal sender As Object, ByVal e As AppointmentJSUserResultCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler145(ByVal sender As Object, ByVal e As BooleanResultCompletedEventArgs8)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler146(ByVal sender As Object, ByVal e As SurveyResultResultCompletedEventArgs1)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler147(ByVal sender As Object, ByVal e As SurveyResultResultCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler148(ByVal sender As Object, ByVal e As BooleanResultCompletedEventArgs9)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler149(ByVal sender As Object, ByVal e As CustomerArrayResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler150(ByVal sender As Object, ByVal e As GetCustomersCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler151(ByVal sender As Object, ByVal e As FindCustomersCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler152(ByVal sender As Object, ByVal e As CountItemsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler153(ByVal sender As Object, ByVal e As GetItemLocationsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler154(ByVal sender As Object, ByVal e As ListItemLocationsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler155(ByVal sender As Object, ByVal e As GetPaymentMethodsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler156(ByVal sender As Object, ByVal e As GetOrderPaymentsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler157(ByVal sender As Object, ByVal e As GetPaymentTermsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler158(ByVal sender As Object, ByVal e As GetCountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler159(ByVal sender As Object, ByVal e As CountItemLocationsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler160(ByVal sender As Object, ByVal e As GetPaymentCountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler161(ByVal sender As Object, ByVal e As GetAppointmentUserCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler162(ByVal sender As Object, ByVal e As IsEnabledCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler163(ByVal sender As Object, ByVal e As IsActiveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler164(ByVal sender As Object, ByVal e As IsPostedCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler165(ByVal sender As Object, ByVal e As IsTaxableCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler166(ByVal sender As Object, ByVal e As IsClosedCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler167(ByVal sender As Object, ByVal e As ListCustomersCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler168(ByVal sender As Object, ByVal e As GetCustomFieldsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler169(ByVal sender As Object, ByVal e As GetAddressCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler170(ByVal sender As Object, ByVal e As GetShippingAddressCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler171(ByVal sender As Object, ByVal e As GetItemsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler172(ByVal sender As Object, ByVal e As ListItemsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler173(ByVal sender As Object, ByVal e As FindItemsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler174(ByVal sender As Object, ByVal e As GetStockHistoryCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler175(ByVal sender As Object, ByVal e As ListPaymentTermsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler176(ByVal sender As Object, ByVal e As GetPrintTemplatesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler177(ByVal sender As Object, ByVal e As GetIdListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler178(ByVal sender As Object, ByVal e As GetOrderSignatureCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler179(ByVal sender As Object, ByVal e As GetStockCountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler180(ByVal sender As Object, ByVal e As CountOrdersCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler181(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler182(ByVal sender As Object, ByVal e As GetOrderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler183(ByVal sender As Object, ByVal e As HasBalanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler184(ByVal sender As Object, ByVal e As GetDeviceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler185(ByVal sender As Object, ByVal e As GetDiscountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler186(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler187(ByVal sender As Object, ByVal e As IsReadOnlyCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler188(ByVal sender As Object, ByVal e As GetDiscountCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler189(ByVal sender As Object, ByVal e As ApplyDiscountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler190(ByVal sender As Object, ByVal e As CalculateDiscountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler191(ByVal sender As Object, ByVal e As ItemsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler192(ByVal sender As Object, ByVal e As GetOrderCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler193(ByVal sender As Object, ByVal e As FindOrderCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler194(ByVal sender As Object, ByVal e As SyncItemsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler195(ByVal sender As Object, ByVal e As SyncResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler196(ByVal sender As Object, ByVal e As SyncStatusCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler197(ByVal sender As Object, ByVal e As FindOrderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler198(ByVal sender As Object, ByVal e As OrderCompletedEventArgs3)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler199(ByVal sender As Object, ByVal e As SaveOrderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler200(ByVal sender As Object, ByVal e As OrderStatusCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler201(ByVal sender As Object, ByVal e As IsSyncedCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler202(ByVal sender As Object, ByVal e As SyncCountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler203(ByVal sender As Object, ByVal e As UpdateItemCategoryForSyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub OperationCompletedHandler204(ByVal sender As Object, ByVal e As UpdateItemCompletedEventArgs)


''' <summary>
''' XmlTypeAttribute places this enum and the three that follow in the service's XML namespace, and
''' XmlSerializer writes each member's name as element text, so LastModified_Wins goes over the wire
''' as the string LastModified_Wins. A renamed member no longer matches what the service sends or
''' expects, and deserialization fails on any unknown name. No values are given explicitly, so
''' Desktop_Wins is 0, PocketPC_Wins is 1 and LastModified_Wins is 2. Binary serialization through
''' SerializableAttribute stores those integers, which means reordering the members changes the
''' stored data even though the XML stays the same.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.salesservice.example/")>  _
Public Enum Conflict_Resolution
    
    '''<remarks/>
    Desktop_Wins
    
    '''<remarks/>
    PocketPC_Wins
    
    '''<remarks/>
    LastModified_Wins
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.salesservice.example/")>  _
Public Enum Discount_Modes
    
    '''<remarks/>
    Use_Discount_Values
    
    '''<remarks/>
    Change_Price
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.salesservice.example/")>  _
Public Enum Address_Type
    
    '''<remarks/>
    Billing
    
    '''<remarks/>
    Delivery
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.salesservice.example/")>  _
Public Enum Data_Types
    
    '''<remarks/>
    Text
    
    '''<remarks/>
    [Float]
    
    '''<remarks/>
    DateTime
    
    '''<remarks/>
    Bit
    
    '''<remarks/>
    List
End Enum
