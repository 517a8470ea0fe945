' Defines the message pair for a claim search: the request carries a search type id, a map from
' integer field ids to string values, a maximum result count and a starting index, and the
' response returns ClaimResult items with a total record count. Every member is an auto-property
' whose data-member name is the property name.
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Searching

Namespace ClaimsService.Search

#Region "Request Data"

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    <DataMember(EmitDefaultValue:=False)> _
    Public Property SearchTypeId As Integer

    <DataMember(EmitDefaultValue:=False)> _
    Public Property FieldValues As Dictionary(Of Integer, String)

    ''' <summary>
    ''' Like the other integers here, a value of 0 is not written and reads back as 0.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)> _
    Public Property MaximumResultCount As Integer

    <DataMember(EmitDefaultValue:=False)> _
    Public Property StartingItemIndex As Integer

End Class

#End Region

#Region "Response Data"

<DataContract()>
<KnownType(GetType(ClaimResult))>
Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(EmitDefaultValue:=False)> _
    Public Property Results As InsCollection(Of ClaimResult)

    <DataMember(EmitDefaultValue:=False)> _
    Public Property TotalNumberOfRecordsFound As Integer

End Class

#End Region

#Region "Request and Response"

<MessageContract(WrapperName:="Search.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<MessageContract(WrapperName:="Search.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

#End Region

End Namespace
