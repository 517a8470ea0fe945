' Carries the request and response data for a password change call. The request's serialization
' callbacks keep NewPassword as an empty string in memory while leaving it out of the message when
' it is blank. The response reports a success flag and a lazily created transmission object.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.SambaSafety.ADRConnect.ChangePassword

    <DataContract()>
    <KnownType(GetType(Image))>
    <KnownType(GetType(SambaSafetyPassword))>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Members "

        ''' <summary>
        ''' Starts as String.Empty for objects built with New; objects built by the deserializer get
        ''' the same value only through OnDeserializedMethod.
        ''' </summary>
        <DataMember(Name:="NewPassword", EmitDefaultValue:=False)> Private m_NewPassword As String = String.Empty
        <DataMember(Name:="OldPassword", EmitDefaultValue:=False)> Private m_OldPassword As SambaSafetyPassword
        <DataMember(Name:="UpdateDiamondOnly", EmitDefaultValue:=False)> Private m_UpdateDiamondOnly As Boolean
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> Private m_SystemGenerated As Boolean

#End Region '" Private Members "

#Region " Public Members "

        Public Property NewPassword() As String
            Get
                Return m_NewPassword
            End Get
            Set(ByVal value As String)
                m_NewPassword = value
            End Set
        End Property


        ''' <summary>
        ''' Creates an empty SambaSafetyPassword on first read, so it never returns Nothing.
        ''' </summary>
        Public Property OldPassword() As SambaSafetyPassword
            Get
                If m_OldPassword Is Nothing Then m_OldPassword = New SambaSafetyPassword
                Return m_OldPassword
            End Get
            Set(ByVal value As SambaSafetyPassword)
                m_OldPassword = value
            End Set
        End Property

        Public Property UpdateDiamondOnly() As Boolean
            Get
                Return m_UpdateDiamondOnly
            End Get
            Set(ByVal value As Boolean)
                m_UpdateDiamondOnly = value
            End Set
        End Property

        Public Property SystemGenerated() As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

#End Region 'Public Members

#Region " Methods "

#Region " SerializationCallback "

        ' These methods required to replace a Nothing String value with Empty Srings
        ' which are used by Samba System.

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: with NewPassword = "   ", this sets the field to Nothing, so
            ' EmitDefaultValue False drops the element from the message.
            If String.IsNullOrWhiteSpace(m_NewPassword) Then
                m_NewPassword = Nothing
            End If
        End Sub

        ''' <summary>
        ''' After writing, a Nothing field becomes "". The blank "   " from the example is therefore
        ''' left as "" in memory, not restored to its old value.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_NewPassword Is Nothing Then
                m_NewPassword = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' When the element was absent the field is still Nothing, because field initializers do
        ''' not run during deserialization; it is set to "" here.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_NewPassword Is Nothing Then
                m_NewPassword = String.Empty
            End If
        End Sub

#End Region '' SerializationCallback 

#End Region 'Methods

    End Class

#Region " Response "

    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.ThirdParty.ThirdPartyData))>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Image))>
    <KnownType(GetType(Diamond.Common.Objects.ThirdParty.SambaSafetyTransmission))>
    Public Class ResponseData
        Inherits ResponseDataBase
#Region " Member Variables "

        ''' <summary>
        ''' The XML element name is the literal in the attribute, not the field name, so renaming
        ''' that string changes the wire contract for every client.
        ''' </summary>
        <DataMember(Name:="Sucess", EmitDefaultValue:=False)> Private m_Success As Boolean
        <DataMember(Name:="SambaSafetyTransmission", EmitDefaultValue:=False)> Private m_SambaSafetyTransmission As SambaSafetyTransmission

#End Region '' Member Variables 

#Region " Public Members "

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Creates and keeps an empty SambaSafetyTransmission on first read, so the getter never
        ''' returns Nothing.
        ''' </summary>
        Public Property SambaSafetyTransmission() As SambaSafetyTransmission
            Get
                If m_SambaSafetyTransmission Is Nothing Then m_SambaSafetyTransmission = New SambaSafetyTransmission
                Return m_SambaSafetyTransmission
            End Get
            Set(ByVal value As SambaSafetyTransmission)
                m_SambaSafetyTransmission = value
            End Set
        End Property

#End Region '' Public Members 

#Region " Methods "

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region '' Methods 


    End Class

#End Region '' ResponseData 

End Namespace
