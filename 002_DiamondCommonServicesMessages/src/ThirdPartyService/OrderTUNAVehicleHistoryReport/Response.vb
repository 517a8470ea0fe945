' Defines the vehicle history report response with the same shape as the credit report one:
' third-party data, CreditScoreReason entries, a credit score string and an image, wrapped by
' Response for the reply. Callbacks around serialization send a blank score as an absent member
' and restore String.Empty afterwards.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.OrderTUNAVehicleHistoryReport

    ''' <summary>
    ''' KnownType lets the serializer handle CreditScoreReason instances in this contract.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(CreditScoreReason))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)>
        Private m_ThirdPartyData As ThirdPartyData

        <DataMember(Name:="CreditScoreReasons", EmitDefaultValue:=False)>
        Private m_CreditScoreReasons As InsCollection(Of CreditScoreReason)

        <DataMember(Name:="CreditScore", EmitDefaultValue:=False)>
        Private m_CreditScore As String = String.Empty

        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Image

        Public Property ThirdPartyData As ThirdPartyData
            Get
                Return m_ThirdPartyData
            End Get
            Set(ByVal value As ThirdPartyData)
                m_ThirdPartyData = value
            End Set
        End Property

        Public Property CreditScoreReasons As InsCollection(Of CreditScoreReason)
            Get
                ' Returns an empty collection rather than Nothing when no reasons were set or
                ' received.
                If m_CreditScoreReasons Is Nothing Then m_CreditScoreReasons = New InsCollection(Of CreditScoreReason)()
                Return m_CreditScoreReasons
            End Get
            Set(ByVal value As InsCollection(Of CreditScoreReason))
                m_CreditScoreReasons = value
            End Set
        End Property

        Public Property CreditScore As String
            Get
                Return m_CreditScore
            End Get
            Set(ByVal value As String)
                m_CreditScore = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Image)
                m_Image = value
            End Set
        End Property


        ''' <summary>
        ''' Example: a CreditScore of "" or " " is set to Nothing here, so the member is skipped in
        ''' the output.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_CreditScore) Then
                m_CreditScore = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so code that reuses this object can call string
        ''' members on CreditScore without a null check.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_CreditScore Is Nothing Then
                m_CreditScore = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Covers the receiving side: the initializer is not run on deserialization, so a skipped
        ''' score would stay Nothing without this.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_CreditScore Is Nothing Then
                m_CreditScore = String.Empty
            End If

        End Sub

    End Class

    <MessageContract(WrapperName:="OrderTUNAVehicleHistoryReport.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
