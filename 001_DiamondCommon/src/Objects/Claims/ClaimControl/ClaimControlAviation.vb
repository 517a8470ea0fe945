Imports System.Runtime.Serialization
Imports System.String
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Claims.Claimant


Namespace Objects.Claims.ClaimControl


#Region " Claim Control Airport Additional Interest "

    ''' <summary>
    ''' Claim Control Airport Additional Interest
    ''' </summary>
    ''' <remarks>Table name: ClaimControlAirportAI. Unique clustered index is defined on: claimcontrol_id, claimcontrolairport_num, claimcontrolairportai_num</remarks>
    ''' <remarks>
    ''' Additional Interest info
    ''' For Additional interest, all pieces of information are worth storing:
    ''' ContactTypeId, NameTypeId, addresses, typecodes, emails, phones,etc.
    ''' So Inherit from the whole Claimant (minus the Driver specific pieces).
    ''' </remarks>
    <Serializable(), DataContract(Name:="ClaimControlAirportAdditionalInterest", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimControlAirportAI", "", {"claimcontrol_id", "claimcontrolairport_num", "claimcontrolairportai_num"})>
    <Entity("ClaimControlAirportAINameLink", "ClaimControlAirportAIAddressLink", "ClaimControlAirportAIPhoneLink", "ClaimControlAirportAIEmailLink", True, False, False, False, False)>
    Public Class ClaimControlAirportAI
        Inherits Claims.ClaimControl.ClaimControlAI

#Region " Data "


#Region " Airport fields"

        ''' <summary>
        ''' Claim control airport number
        ''' </summary>
        <DataField("claimcontrolairport_num")> <DataMember(Name:="ClaimControlAirportNum", EmitDefaultValue:=False)> Protected m_ClaimControlAirportNum As Integer

        ''' <summary>
        ''' Claim control airport additional interest number
        ''' </summary>
        <DataField("claimcontrolairportai_num")> <DataMember(Name:="ClaimControlAirportAINum", EmitDefaultValue:=False)> Protected m_ClaimControlAirportAINum As Integer

#End Region

#End Region

#Region " Properties "

#Region " Vehicle "

        ''' <summary>
        ''' Claim control airport number
        ''' </summary>
        Public Property ClaimControlAirportNum As Integer
            Get
                Return m_ClaimControlAirportNum
            End Get

            Set(value As Integer)
                ' Together with claimcontrol_id and claimcontrolairportai_num, this forms the
                ' unique key of ClaimControlAirportAI, so each additional interest on one airport
                ' needs its own AI number.
                SetFieldValue(m_ClaimControlAirportNum, value, "ClaimControlAirportNum")
            End Set
        End Property

        ''' <summary>
        ''' Claim control airport additional interest number
        ''' </summary>
        Public Property ClaimControlAirportAINum As Integer
            Get
                Return m_ClaimControlAirportAINum
            End Get

            Set(value As Integer)
                SetFieldValue(m_ClaimControlAirportAINum, value, "ClaimControlAirportAINum")
            End Set
        End Property

#End Region
#End Region

    End Class

#End Region

#Region " Claim Control Airport Appraisal "

    ''' <summary>
    ''' Claim Control Airport Appraisal. Contains the appraisal information that is related to a AI on a claim.
    ''' </summary>
    ''' <remarks>Table name: ClaimAppraisal. Unique clustered index is defined on: claimcontrol_id, claimcontrolairport_num, claimappraisal_num</remarks>
    <Serializable()> _
    <KnownType(GetType(ClaimControlAirportAppraisal))> _
    <DataContract(Name:="ClaimControlAirportAppraisal", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Diamond", "ClaimAppraisal", "", {"claimcontrol_id", "claimcontrolairport_num", "claimappraisal_num"})> _
    Public Class ClaimControlAirportAppraisal
        Inherits ClaimControlAppraisal

#Region " Data "

        ''' <summary>
        ''' Reference to the original vehicle data if it changes
        ''' </summary>
        <DataMember(Name:="Original", EmitDefaultValue:=False)> _
        Protected m_Original As ClaimControlAirportAppraisal

        ''' <summary>
        ''' Claim control airport number that is related to the appraisal 
        ''' </summary>
        <DataField("claimcontrolairport_num")> <DataMember(Name:="ClaimControlAirportNum", EmitDefaultValue:=False)> Protected m_ClaimControlAirportNum As Integer


#End Region

#Region " Properties "

        ''' <summary>
        ''' The original copy is itself a ClaimControlAirportAppraisal and carries its own Original,
        ''' so copies can nest in the message.
        ''' </summary>
        Public Property Original As ClaimControlAirportAppraisal
            Get
                Return m_Original
            End Get

            Set(value As ClaimControlAirportAppraisal)
                SetFieldValue(m_Original, value, "Original")
            End Set
        End Property
        ''' <summary>
        ''' Claim control airport number that is related to the appraisal 
        ''' </summary>
        Public Property ClaimControlAirportNum As Integer
            Get
                Return m_ClaimControlAirportNum
            End Get

            Set(value As Integer)
                ' ClaimAppraisal is reached through Connection_Diamond, not connection_company
                ' like the airport tables. It is shared with ClaimControlAircraftAppraisal, which
                ' keys on claimcontrolaircraft_num instead. This number is what ties an appraisal
                ' row to an airport.
                SetFieldValue(m_ClaimControlAirportNum, value, "ClaimControlAirportNum")
            End Set
        End Property

#End Region

    End Class

#End Region

End Namespace
