' Defines the messages for loading KY tax codes by date. The request holds one transaction
' effective date, and the reply returns a collection of TaxCodeKY records. Both are wrapped in
' Request and Response under the LoadTaxCodeKYByDate wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.PitneyBowes.LoadTaxCodeKYByDate

#Region " RequestData "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Members "
        ''' <summary>
        ''' The default DateTime value is not emitted. A request whose date was never set carries no
        ''' date element and deserializes to that default.
        ''' </summary>
        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
        Private m_TransactionEffectiveDate As DateTime

#End Region

#Region "Public Properties"
        Public Property TransactionEffectiveDate() As DateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
            Set(ByVal value As DateTime)
                m_TransactionEffectiveDate = value
            End Set
        End Property

#End Region

#Region " Constructors "
        Public Sub New()
        End Sub

#End Region

    End Class
#End Region

#Region "ResponseData"

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Members "

        <DataMember(Name:="TaxCodes", EmitDefaultValue:=False)>
        Private m_TaxCodes As InsCollection(Of TaxCodeKY)
#End Region


#Region "Public Properties"
        ''' <summary>
        ''' No lazy creation here. When the reply carries no codes, the element is omitted and this
        ''' returns Nothing, so callers must check before iterating.
        ''' </summary>
        Public Property TaxCodes() As InsCollection(Of TaxCodeKY)
            Get
                Return m_TaxCodes
            End Get
            Set(ByVal value As InsCollection(Of TaxCodeKY))
                m_TaxCodes = value
            End Set
        End Property
#End Region

#Region " Constructors "
        Public Sub New()
        End Sub

#End Region

    End Class
#End Region

#Region " Request / Response "

    <MessageContract(WrapperName:="LoadTaxCodeKYByDate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadTaxCodeKYByDate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class
#End Region

End Namespace
