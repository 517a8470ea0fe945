' Ties a digital payment to a third party on a loss notice. It adds a master id, image number and
' third-party number to what BaseDigitalPayment supplies. Each setter calls SetFieldValue with its
' property name, and the serialization callbacks are empty, so fields travel as stored.
Imports System.Runtime.Serialization
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Diamond.Common.Attributes

Namespace Objects.Claims.LossNotice

    ''' <summary>
    ''' This class represents a third party digital payment.
    ''' </summary>
    <Serializable>
    <DataContract(Name:="DigitalPayment", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLn3rdPartyDigitalPayment", "", "claimlnmaster_num", "claimlnimage_num", "claimln3rdparty_num", "interfaceconfig_id")>
    <DataFieldMissing("added_date")>
    Public Class ThirdPartyDigitalPayment
        Inherits BaseDigitalPayment

#Region "Class Level Variables"

        ''' <summary>
        ''' Int32 with no lazy default. Zero is unset and is omitted from the contract because
        ''' EmitDefaultValue is False.
        ''' </summary>
        <DataField("claimlnmaster_id")>
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As Int32

        <DataField("claimlnimage_num")>
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Int32

        ''' <summary>
        ''' Third-party number. The DataTable attribute also lists interfaceconfig_id, which is not
        ''' declared as a field in this class.
        ''' </summary>
        <DataField("claimln3rdparty_num")>
        <DataMember(Name:="ClaimLn3rdPartyNum", EmitDefaultValue:=False)>
        Protected m_ClaimLn3rdPartyNum As Int32

#End Region

#Region "Other Properties"
        Public Property ClaimLnMasterId As Int32
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_ClaimLnMasterId, Value, "ClaimLnMasterId")
            End Set
        End Property

        Public Property ClaimLnImageNum As Int32
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_ClaimLnImageNum, Value, "ClaimLnImageNum")
            End Set
        End Property

        Public Property ClaimLn3rdPartyNum As Int32
            Get
                Return m_ClaimLn3rdPartyNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_ClaimLn3rdPartyNum, Value, "ClaimLn3rdPartyNum")
            End Set
        End Property

#End Region

#Region "OnSerializing Events"

        ''' <summary>
        ''' Empty callbacks, so nothing is computed or defaulted around serialization.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

End Namespace
