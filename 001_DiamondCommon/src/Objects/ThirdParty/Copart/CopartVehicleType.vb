' Describes one Copart vehicle type with an IdValue key, a Copart code and a description, each
' mapped with DataField and serialized through its field. The callbacks normalise only
' m_CopartCode. It becomes Nothing when blank before writing, so it is omitted, and Nothing
' becomes String.Empty after writing and after reading. m_Description is written and read as it
' stands.
Imports System
Imports System.Diagnostics.CodeAnalysis
Imports System.Drawing
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty.Copart

    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CopartVehicleType
        Inherits InsObject

#Region "Public Properties"

        <DataField("copartvehicletype_id")>
        <DataMember(Name:="CopartVehicleTypeId", EmitDefaultValue:=False)>
        Protected m_CopartVehicleTypeId As IdValue
        Public Property CopartVehicleTypeId() As IdValue
            Get
                ' Lazily created, so the property never returns Nothing. The field itself can
                ' still be Nothing during serialization, and it is then omitted.
                If m_CopartVehicleTypeId Is Nothing Then m_CopartVehicleTypeId = New IdValue
                Return m_CopartVehicleTypeId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue2(m_CopartVehicleTypeId, value)
            End Set
        End Property

        <DataField("copart_code")>
        <DataMember(Name:="CopartCode", EmitDefaultValue:=False)>
        Protected m_CopartCode As String
        Public Property CopartCode() As String
            Get
                Return m_CopartCode
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_CopartCode, value)
            End Set
        End Property

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_Description, value)
            End Set
        End Property

#End Region

#Region "Serialization"

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' A code of "" or "  " is dropped from the payload rather than sent as blank text.
            If String.IsNullOrWhiteSpace(m_CopartCode) Then
                m_CopartCode = Nothing
            End If

        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' Restores the field after writing, so a code that was whitespace-only comes back as
            ' String.Empty.
            If m_CopartCode Is Nothing Then
                m_CopartCode = String.Empty
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' A code absent from the payload arrives as Nothing because deserialization skips
            ' constructors, and this turns it into String.Empty.
            If m_CopartCode Is Nothing Then
                m_CopartCode = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
