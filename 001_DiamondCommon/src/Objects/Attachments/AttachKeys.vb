' Groups ten integer values (client, agency, claim control, claimant, attachment level, level
' display, user, note, claim vehicle and claim feature) into one serializable data contract. Every
' property reads its backing field directly and writes through the inherited SetFieldValue,
' passing the property's own name, rather than assigning the field in place. Every member is
' marked EmitDefaultValue False, so any value left at 0 is left out of the serialized form and
' reads back as 0 on the receiving side.
Imports System.Runtime.Serialization

Namespace Objects.Attachments
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable>
    Public Class AttachKeys
        Inherits InsPolicyObject

        <DataMember(Name:="ClientId", EmitDefaultValue:=False)> Protected m_ClientId As Integer
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
        ''' <summary>
        ''' Serialized names are set explicitly and do not always follow the field name: this one is
        ''' written as "ClaimControl_id", not "ClaimControlId", so anything matching the payload by
        ''' name must use that spelling.
        ''' </summary>
        <DataMember(Name:="ClaimControl_id", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Protected m_ClaimantNum As Integer
        <DataMember(Name:="AttachmentLevel", EmitDefaultValue:=False)> Protected m_AttachmentLevel As Integer
        <DataMember(Name:="LevelDisplay", EmitDefaultValue:=False)> Protected m_LevelDisplay As Integer
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Protected m_UsersId As Integer
        <DataMember(Name:="NoteId", EmitDefaultValue:=False)> Protected m_NoteId As Integer
        <DataMember(Name:="ClaimVehicleNum", EmitDefaultValue:=False)> Protected m_ClaimVehicleNum As Integer
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Protected m_ClaimFeatureNum As Integer

        Property ClientId As Integer
            Get
                Return Me.m_ClientId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_ClientId, value, "ClientId")
            End Set
        End Property

        Property AgencyId As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_AgencyId, value, "AgencyId")
            End Set
        End Property

        Property ClaimControlId As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        Property ClaimantNum As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_ClaimantNum, value, "ClaimantNum")
            End Set
        End Property

        Property AttachmentLevel As Integer
            Get
                Return Me.m_AttachmentLevel
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_AttachmentLevel, value, "AttachmentLevel")
            End Set
        End Property

        Property LevelDisplay As Integer
            Get
                Return Me.m_LevelDisplay
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_LevelDisplay, value, "LevelDisplay")
            End Set
        End Property

        Property UsersId As Integer
            Get
                Return Me.m_UsersId
            End Get
            Set(ByVal value As Integer)
                ' Same inherited SetFieldValue call as the other setters; the Me. prefix changes
                ' nothing.
                Me.SetFieldValue(Me.m_UsersId, value, "UsersId")
            End Set
        End Property

        Property NoteId As Integer
            Get
                Return Me.m_NoteId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_NoteId, value, "NoteId")
            End Set
        End Property

        Property ClaimVehicleNum As Integer
            Get
                Return m_ClaimVehicleNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_ClaimVehicleNum, value, "ClaimVehicleNum")
            End Set
        End Property

        Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_ClaimFeatureNum, value, "ClaimFeatureNum")
            End Set
        End Property

        ''' <summary>
        ''' No initializers exist on these fields, so a new instance has all ten values at 0, and
        ''' none of them is written when serialized until a setter gives it a nonzero value.
        ''' </summary>
        Public Sub New()
        End Sub

    End Class
End Namespace
