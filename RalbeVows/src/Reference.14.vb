' Declares four enumerations that XmlSerializer maps to XML types in one shared namespace, so
' web-service messages carry their member names as text values; the file holds no logic and no
' shared state.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://services.example/")>  _
Public Enum Discount_Type
    
    None
    
    ByAmount
    
    ByPercentage
    
    ByPriceChange
    
    ByHierarchy
End Enum

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://services.example/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929")>  _
Public Enum Force_Rebuild
    
    No
    
    Immediately
    
    After_Uploads
End Enum

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://services.example/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929")>  _
Public Enum ImageType
    
    ItemImage
    
    JobItemImage
    
    SurveyResultImage
End Enum

<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://services.example/")>  _
Public Enum RebuildReason
    
    No
    
    Can_See_JSUserIDs_Customers_Changed
    
    Can_See_JSUserIDs_Jobs_Changed
    
    ItemLocationIds_Changed
    
    Discount_Groups_Changed
    
    TableHasManyChanges
    
    Force_Rebuild_Immediately
    
    Force_Rebuild_After_Uploads
End Enum
