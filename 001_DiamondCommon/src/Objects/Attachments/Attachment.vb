' Holds a small attachment record: an id, name, type, remark, description and an integer
' AutoLaunch value, each exposed as a property whose setter goes through the inherited
' SetFieldValue. The constructor and three serialization callbacks work together so the four
' strings are String.Empty on any live object but are left out of the serialized form when blank.
Imports System.Runtime.Serialization

Namespace Objects.Attachments
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable>
    Public Class Attachment
        Inherits InsObject

        <DataMember(Name:="AttachmentId", EmitDefaultValue:=False)> Protected m_AttachmentId As IdValue
        <DataMember(Name:="Name", EmitDefaultValue:=False)> Protected m_Name As String = String.Empty
        <DataMember(Name:="Type", EmitDefaultValue:=False)> Protected m_Type As String = String.Empty
        <DataMember(Name:="Remark", EmitDefaultValue:=False)> Protected m_Remark As String = String.Empty
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
        ''' <summary>
        ''' AutoLaunch is an Integer, not a Boolean; a value of 0 is dropped from the output by
        ''' EmitDefaultValue False and comes back as 0.
        ''' </summary>
        <DataMember(Name:="AutoLaunch", EmitDefaultValue:=False)> Protected m_AutoLaunch As Integer

        Public Property AttachmentId As IdValue
            Get
                ' Lazy creation means reading AttachmentId never returns Nothing, and once it has
                ' been read the id is written during serialization.
                If (Me.m_AttachmentId Is Nothing) Then
                    Me.m_AttachmentId = New IdValue
                End If
                Return Me.m_AttachmentId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Me.m_AttachmentId, Value, "AttachmentId")
            End Set
        End Property

        Public Property Name As String
            Get
                Return Me.m_Name
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_Name, Value, "Name")
            End Set
        End Property

        Public Property Type As String
            Get
                Return Me.m_Type
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_Type, Value, "Type")
            End Set
        End Property

        Public Property Remark As String
            Get
                Return Me.m_Remark
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_Remark, Value, "Remark")
            End Set
        End Property

        Public Property Description As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_Description, Value, "Description")
            End Set
        End Property

        Public Property AutoLaunch As Integer
            Get
                Return Me.m_AutoLaunch
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_AutoLaunch, Value, "AutoLaunch")
            End Set
        End Property

        ''' <summary>
        ''' Reassigns the four strings to String.Empty after MyBase.New, the same values the field
        ''' initializers already give.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.m_Name = String.Empty
            Me.m_Type = String.Empty
            Me.m_Remark = String.Empty
            Me.m_Description = String.Empty
        End Sub

#Region " Pattern Methods "

        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only values count as blank: a Remark of " " is written as absent and is
            ' String.Empty afterwards on both the sending and the receiving object.
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
            If String.IsNullOrWhiteSpace(m_Type) Then m_Type = Nothing
            If String.IsNullOrWhiteSpace(m_Remark) Then m_Remark = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores this instance after writing so its properties never expose the Nothing that
            ' was set only for the output.
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_Type Is Nothing Then m_Type = String.Empty
            If m_Remark Is Nothing Then m_Remark = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members missing from the payload arrive as Nothing because deserialization skips the
            ' constructor; these lines supply the String.Empty values that New would have set.
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_Type Is Nothing Then m_Type = String.Empty
            If m_Remark Is Nothing Then m_Remark = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class
End Namespace
