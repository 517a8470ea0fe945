' Sends a DCPolicy to SaveDCPolicy with its policy version number, a shell-policy flag and the
' PolicyId, PolicyImageNum and VersionId identifiers. The three identifier setters go through the
' inherited SetFieldValue, while DCPolicy, PolicyVersionNumber and IsShellPolicy assign directly.
' Every member is omitted from the message at its default, so an unset id travels as no element
' and reads back as 0.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveDCPolicy
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' No constructor creates a policy, so DCPolicy is Nothing until a caller sets it, and it
        ''' is then left out of the message.
        ''' </summary>
        <DataMember(Name:="DCPolicy", EmitDefaultValue:=False)> Dim m_DCPolicy As Objects.Claims.DC.DCPolicy
        Public Property DCPolicy() As Objects.Claims.DC.DCPolicy
            Get
                Return (m_DCPolicy)
            End Get
            Set(ByVal Value As Common.Objects.Claims.DC.DCPolicy)
                m_DCPolicy = Value
            End Set
        End Property

        <DataMember(Name:="PolicyVersionNumber", EmitDefaultValue:=False)> Protected m_PolicyVersionNumber As Integer
        Public Property PolicyVersionNumber As Integer
            Get
                Return m_PolicyVersionNumber
            End Get
            Set(value As Integer)
                m_PolicyVersionNumber = value
            End Set
        End Property

        ''' <summary>
        ''' False is not emitted, so a request only carries IsShellPolicy when it is True.
        ''' </summary>
        <DataMember(Name:="IsShellPolicy", EmitDefaultValue:=False)> Protected m_IsShellPolicy As Boolean
        Public Property IsShellPolicy As Boolean
            Get
                Return m_IsShellPolicy
            End Get
            Set(value As Boolean)
                m_IsShellPolicy = value
            End Set
        End Property

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                ' Passes the property name as a string to SetFieldValue; keep "PolicyId" in step
                ' with the property when renaming, because the compiler does not check it.
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer
        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                ' Same SetFieldValue route as PolicyId, with the name string "VersionId".
                SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property

    End Class
End Namespace
