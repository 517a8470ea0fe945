' Carries a batch of tax-table rows, an effective date range, a state tax rate and a collection
' fee from caller to service, and returns a response that adds nothing to ResponseDataBase. The
' caller fills RequestData, Request wraps it through RequestBase(Of RequestData), and each member
' is serialized under its DataMember name; with EmitDefaultValue False, unset values are left out
' of the message.
Imports System.Xml.Serialization
Imports Diamond.Common.Objects

Namespace ThirdPartyService.KYTaxHistoricalImport

    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Data Members"

        <System.Runtime.Serialization.DataMember(Name:="FileName", EmitDefaultValue:=False)> _
        Public Property FileName As String

        <System.Runtime.Serialization.DataMember(Name:="Rows", EmitDefaultValue:=False)> _
        Private m_Rows As InsCollection(Of Objects.ThirdParty.KYTaxTableContainerRow)

        ''' <summary>
        ''' An unset Date is Date.MinValue and is not emitted, so the receiver also sees
        ''' Date.MinValue and cannot tell an unset date from MinValue.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
        Private m_StartDate As Date

        <System.Runtime.Serialization.DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Private m_EndDate As Date

        ''' <summary>
        ''' A rate of 0D is the default and is not emitted, so a real zero rate arrives the same as
        ''' an unset one.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="StateTaxRate", EmitDefaultValue:=False)> _
        Private m_StateTaxRate As Decimal

        <System.Runtime.Serialization.DataMember(Name:="CollectionFee", EmitDefaultValue:=False)> _
        Private m_CollectionFee As Decimal

#End Region 'Data Members

#Region "Public Properties"

        Public Property Rows As InsCollection(Of Objects.ThirdParty.KYTaxTableContainerRow)
            Get
                ' Creating the collection on first read lets callers Add rows without a null
                ' check; the serializer reads the field, not this getter, so a list never touched
                ' here stays Nothing and is omitted.
                If m_Rows Is Nothing Then m_Rows = New InsCollection(Of Objects.ThirdParty.KYTaxTableContainerRow)
                Return m_Rows
            End Get
            Set(ByVal value As InsCollection(Of Objects.ThirdParty.KYTaxTableContainerRow))
                ' Nothing is accepted; the next Get replaces it with a new empty collection.
                m_Rows = value
            End Set
        End Property

        Public Property StartDate As Date
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As Date)
                m_StartDate = value
            End Set
        End Property

        Public Property EndDate As Date
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As Date)
                m_EndDate = value
            End Set
        End Property

        Public Property StateTaxRate As Decimal
            Get
                Return m_StateTaxRate
            End Get
            Set(ByVal value As Decimal)
                m_StateTaxRate = value
            End Set
        End Property

        Public Property CollectionFee As Decimal
            Get
                Return m_CollectionFee
            End Get
            Set(ByVal value As Decimal)
                m_CollectionFee = value
            End Set
        End Property

#End Region 'Public Properties

    End Class

    ''' <summary>
    ''' Declares no members, so a response carries only what ResponseDataBase defines.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="KYTaxHistoricalImport.Request")> _
        Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="KYTaxHistoricalImport.Response")> _
       Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
