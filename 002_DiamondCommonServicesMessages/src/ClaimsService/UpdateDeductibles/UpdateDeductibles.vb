Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.UpdateDeductibles

    ''' <summary>
    ''' Claim, claimant and feature numbers together name one feature. Any of them left at zero is
    ''' omitted on the wire and arrives as zero.
    ''' </summary>
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' Serialization reads and writes the private fields directly, and the Name setting fixes
        ''' the element name, so renaming a field does not change the message format.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Int32

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Int32

        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Int32

#Region "Public Properties"

        ''' <summary>
        ''' The properties only pass values through to their fields, with no checks, so negative
        ''' numbers are stored and sent as given.
        ''' </summary>
        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Int32)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Int32)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property FeatureNum As Int32
            Get
                Return m_FeatureNum
            End Get
            Set(value As Int32)
                m_FeatureNum = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' KnownType lets the serializer handle a ClaimTransactionDeductible wherever a more general
    ''' declared type appears in this response's data.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Objects.Claims.Transaction.ClaimTransactionDeductible))>
    Public Class ResponseData : Inherits ResponseDataBase

    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the message body, so changing it changes what
    ''' clients must send and expect.
    ''' </summary>
    <MessageContract(WrapperName:="UpdateDeductibles.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="UpdateDeductibles.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
