Imports System.Runtime.Serialization

Namespace Objects.Claims.LossNotice
    ''' <summary>
    ''' One row of ClaimLnPersonnel. Every mapped column appears in the key array, so the row holds
    ''' no non-key data.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimLossNoticePersonnel", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Attributes.DataTable("connection_company", "ClaimLnPersonnel", "", New String() {"claimlnmaster_id", "claimlnmaster_id", "claimlnimage_num", "claimoffice_id", "claimpersonnel_id", "claimpersonneltype_id", "claimadjustertype_id"})>
    Public Class Personnel
        Inherits InsObject

        ''' <summary>
        ''' This class has no serialization callbacks. Every member is an Int32 with
        ''' EmitDefaultValue False, so a zero id is omitted when written and reads back as 0.
        ''' </summary>
        <Attributes.DataField("claimlnmaster_id")>
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As Int32
        ''' <summary>
        ''' Each column mapped here also appears in the DataTable key array on the class, which
        ''' keeps the class summary true; a newly mapped column has to be added to that array as
        ''' well. The DataMember name is the name written to serialized data, so renaming it stops
        ''' older payloads from filling this field.
        ''' </summary>
        <Attributes.DataField("claimlnimage_num")>
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Int32
        <Attributes.DataField("claimoffice_id")>
        <DataMember(Name:="ClaimOfficeId", EmitDefaultValue:=False)>
        Protected m_ClaimOfficeId As Int32
        <Attributes.DataField("claimpersonnel_id")>
        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)>
        Protected m_ClaimPersonnelId As Int32
        <Attributes.DataField("claimpersonneltype_id")>
        <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPersonnelTypeId As Int32
        <Attributes.DataField("claimadjustertype_id")>
        <DataMember(Name:="ClaimAdjusterTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimAdjusterTypeId As Int32

        ''' <summary>
        ''' A public parameterless constructor that sets nothing, so every id starts at 0 until a
        ''' setter or deserialization assigns it.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Property ClaimLnMasterId As Int32
            Get
                ' Getters return the protected field as is. Code that writes an m_ field directly,
                ' as a subclass can, does not pass through SetFieldValue.
                Return m_ClaimLnMasterId
            End Get
            Set(value As Int32)
                ' All setters route through SetFieldValue with NameOf, the same pattern used in
                ' LossInformation.
                SetFieldValue(m_ClaimLnMasterId, value, NameOf(ClaimLnMasterId), True)
            End Set
        End Property
        Public Property ClaimLnImageNum As Int32
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Int32)
                ' NameOf turns the property name into the string "ClaimLnImageNum" at compile
                ' time, so a property rename also changes the name handed to SetFieldValue.
                SetFieldValue(m_ClaimLnImageNum, value, NameOf(ClaimLnImageNum), True)
            End Set
        End Property
        Public Property ClaimOfficeId As Int32
            Get
                Return m_ClaimOfficeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimOfficeId, value, NameOf(ClaimOfficeId), True)
            End Set
        End Property
        Public Property ClaimPersonnelId As Int32
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(value As Int32)
                ' The fourth argument, True, is the same literal in all six setters, so they call
                ' SetFieldValue in the same way.
                SetFieldValue(m_ClaimPersonnelId, value, NameOf(ClaimPersonnelId), True)
            End Set
        End Property
        Public Property ClaimPersonnelTypeId As Int32
            Get
                Return m_ClaimPersonnelTypeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimPersonnelTypeId, value, NameOf(ClaimPersonnelTypeId), True)
            End Set
        End Property
        Public Property ClaimAdjusterTypeId As Int32
            Get
                Return m_ClaimAdjusterTypeId
            End Get
            Set(value As Int32)
                ' A setter added for a new column needs its own DataField and DataMember field
                ' above it. It also needs the matching NameOf, or SetFieldValue is handed another
                ' property's name.
                SetFieldValue(m_ClaimAdjusterTypeId, value, NameOf(ClaimAdjusterTypeId), True)
            End Set
        End Property

    End Class
End Namespace
