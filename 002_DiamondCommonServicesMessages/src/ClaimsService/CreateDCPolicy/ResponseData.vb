' Returns the result of a CreateDCPolicy call: the DCPolicy produced, the SamePolicyVersionNumber
' and DCPolicyLocked flags, and a Success flag. All four are DataMembers with EmitDefaultValue
' off, so a False flag or a missing policy is simply absent from the message and reads back as
' False or Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.CreateDCPolicy
    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
        Public Sub New()
        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' Stays Nothing unless the service sets it; there is no constructor logic, so callers must
        ''' check for Nothing.
        ''' </summary>
        <DataMember(Name:="DCPolicy", EmitDefaultValue:=False)>
        Private m_DCPolicy As Objects.Claims.DC.DCPolicy
        Public Property DCPolicy As Objects.Claims.DC.DCPolicy
            Get
                Return m_DCPolicy
            End Get
            Set(value As Objects.Claims.DC.DCPolicy)
                m_DCPolicy = value
            End Set
        End Property

        <DataMember(Name:="SamePolicyVersionNumber", EmitDefaultValue:=False)>
        Private m_SamePolicyVersionNumber As Boolean
        Public Property SamePolicyVersionNumber As Boolean
            Get
                Return m_SamePolicyVersionNumber
            End Get
            Set(value As Boolean)
                m_SamePolicyVersionNumber = value
            End Set
        End Property

        <DataMember(Name:="DCPolicyLocked", EmitDefaultValue:=False)>
        Private m_DCPolicyLocked As Boolean
        Public Property DCPolicyLocked As Boolean
            Get
                Return m_DCPolicyLocked
            End Get
            Set(value As Boolean)
                m_DCPolicyLocked = value
            End Set
        End Property

        ''' <summary>
        ''' False is omitted, so a response without a Success element deserializes with Success =
        ''' False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region


    End Class
End Namespace
