' Defines the WCF message pair for saving spreadsheet links on a claim. The request carries a
' claim control Id, a unit number, a spreadsheet level and a collection of SpreadsheetLink items,
' and the response adds no members to ResponseDataBase. Every class here carries both Serializable
' and DataContract, so the types can also go through runtime serialization. Under the data
' contract serializer the DataContract attribute takes precedence, and only DataMember fields are
' written.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveSpreadsheetClaimsLinks

    <Serializable()> _
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' A unit number of 0 is omitted from the message and arrives as 0.
        ''' </summary>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
        Private m_UnitNum As Integer

        ''' <summary>
        ''' The enum's zero value is not written, so the receiver reads zero whenever Level was left
        ''' at its default.
        ''' </summary>
        <DataMember(Name:="Level", EmitDefaultValue:=False)> _
        Private m_Level As Enums.SpreadsheetLevelType

        ''' <summary>
        ''' No constructor creates this collection, so Links is Nothing until assigned. A Nothing
        ''' collection is omitted from the message.
        ''' </summary>
        <DataMember(Name:="Links", EmitDefaultValue:=False)> _
        Private m_Links As Objects.InsCollection(Of Objects.SpreadsheetLink)

        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        Public Property UnitNum() As Integer
            Get
                Return Me.m_UnitNum
            End Get
            Set(ByVal value As Integer)
                Me.m_UnitNum = value
            End Set
        End Property

        Public Property Level() As Enums.SpreadsheetLevelType
            Get
                Return Me.m_Level
            End Get
            Set(ByVal value As Enums.SpreadsheetLevelType)
                Me.m_Level = value
            End Set
        End Property

        Public Property Links() As Objects.InsCollection(Of Objects.SpreadsheetLink)
            Get
                Return Me.m_Links
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.SpreadsheetLink))
                Me.m_Links = value
            End Set
        End Property

    End Class

    <Serializable()> _
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <Serializable()> _
    <MessageContract(WrapperName:="SaveSpreadsheetClaimsLinks.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <Serializable()> _
    <MessageContract(WrapperName:="SaveSpreadsheetClaimsLinks.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
