' Carries the input for saving personnel against a claim control: the personnel data, the claim
' control id, and three flags naming the path the save came from. All five members are serialized
' with EmitDefaultValue off, so default values are left out of the message and the receiver reads
' them back as the type's default.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimControlPersonnel
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' A Nothing Personnel is omitted entirely rather than sent as a nil element.
        ''' </summary>
        <DataMember(Name:="Personnel", EmitDefaultValue:=False)> _
        Private m_Personnel As PersonnelData
    
        ''' <summary>
        ''' A ClaimControlId of 0 is not written, so the receiver cannot tell an explicit 0 from an
        ''' omitted id.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' The False initializer matters only for objects built with New, because the data contract
        ''' serializer does not run initializers when reading. An absent flag still arrives as
        ''' False, its default, so the result is the same.
        ''' </summary>
        <DataMember(Name:="FromSubmission", EmitDefaultValue:=False)> _
        Private m_FromSubmission As Boolean = False

        <DataMember(Name:="FromBifurcation", EmitDefaultValue:=False)> _
        Private m_FromBifurcation As Boolean = False

        <DataMember(Name:="FromBulkReassignment", EmitDefaultValue:=False)> _
        Private m_FromBulkReassignment As Boolean = False

#End Region

#Region " Props "

        Public Property Personnel() As PersonnelData
            Get
                Return m_Personnel
            End Get
            Set(ByVal Value As PersonnelData)
                m_Personnel = Value
            End Set
        End Property


        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        Public Property FromSubmission() As Boolean
            Get
                Return m_FromSubmission
            End Get
            Set(ByVal Value As Boolean)
                m_FromSubmission = Value
            End Set
        End Property

        Public Property FromBifurcation() As Boolean
            Get
                Return m_FromBifurcation
            End Get
            Set(ByVal Value As Boolean)
                m_FromBifurcation = Value
            End Set
        End Property

        Public Property FromBulkReassignment() As Boolean
            Get
                Return m_FromBulkReassignment
            End Get
            Set(ByVal Value As Boolean)
                m_FromBulkReassignment = Value
            End Set
        End Property

#End Region

    End Class
End Namespace
