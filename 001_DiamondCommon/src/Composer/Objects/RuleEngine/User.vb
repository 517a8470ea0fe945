' Holds one user record: an Int16 CustomerId, an Int32 UserId and Name and Password strings, each
' behind a plain get/set property. Every member disables EmitDefaultValue, so a 0 id and Nothing
' strings are left out of serialized output. The callbacks turn blank Name or Password values into
' Nothing before writing, and any Nothing back into an empty string after writing or after
' reading.
Imports System

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Composer.Objects.RuleEngine

#Region "User"

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class User

        Inherits InsObject

#Region " Public Members "
        ''' <summary>
        ''' Int16 limits CustomerId to -32768 through 32767; a wider value must be narrowed before
        ''' assignment.
        ''' </summary>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False), DataField("customer_id")>
        Protected m_CustomerId As Int16

        <DataMember(Name:="UserId", EmitDefaultValue:=False), DataField("user_id")>
        Protected m_UserId As Int32

        <DataMember(Name:="Name", EmitDefaultValue:=False), DataField("name")>
        Protected m_Name As String

        ''' <summary>
        ''' The Password text is kept and serialized exactly as assigned; the only change this class
        ''' ever makes to it is the blank-to-Nothing-to-empty handling below.
        ''' </summary>
        <DataMember(Name:="Password", EmitDefaultValue:=False), DataField("password")>
        Protected m_Password As String
#End Region

#Region " Public Properties "

        Public Property CustomerId() As Int16
            Get
                Return Me.m_CustomerId
            End Get
            Set(ByVal Value As Int16)
                Me.m_CustomerId = Value
            End Set
        End Property

        Public Property UserId() As Int32
            Get
                Return Me.m_UserId
            End Get
            Set(ByVal Value As Int32)
                Me.m_UserId = Value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return Me.m_Name
            End Get
            Set(ByVal Value As String)
                Me.m_Name = Value
            End Set
        End Property

        Public Property Password() As String
            Get
                Return Me.m_Password
            End Get
            Set(ByVal Value As String)
                Me.m_Password = Value
            End Set
        End Property

#End Region

#Region " Public Methods "
#End Region

#Region " Constructors "
#End Region

#Region " Event Handlers "
#End Region

#Region " Private Methods "
#End Region

#Region " Security Entitlements "
#End Region

#Region " DataContract EmitNullStrings "
        ''' <summary>
        ''' Name and Password are checked independently, so one can be omitted while the other is
        ''' written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If (String.IsNullOrWhiteSpace(Me.m_Name)) Then
                Me.m_Name = Nothing
            End If

            If (String.IsNullOrWhiteSpace(Me.m_Password)) Then
                Me.m_Password = Nothing
            End If

        End Sub

        ''' <summary>
        ''' After writing, a whitespace-only Name or Password is left as an empty string, not its
        ''' original text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If (Me.m_Name Is Nothing) Then
                Me.m_Name = String.Empty
            End If

            If (Me.m_Password Is Nothing) Then
                Me.m_Password = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Either string absent from the input becomes empty, so readers never get Nothing for
        ''' them.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If (Me.m_Name Is Nothing) Then
                Me.m_Name = String.Empty
            End If

            If (Me.m_Password Is Nothing) Then
                Me.m_Password = String.Empty
            End If

        End Sub
#End Region
    End Class
#End Region

End Namespace
