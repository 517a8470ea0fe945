' Pairs a Copart make id with a Copart vehicle type id, along with a Copart code and a
' description. The class carries DataField mappings on each field but no DataTable attribute, and
' it has no id of its own beyond the two IdValue keys. Its callbacks normalise both strings in the
' same three steps as the other Copart objects: blank becomes Nothing before writing, and Nothing
' becomes String.Empty after writing and after reading.
Imports System
Imports System.Diagnostics.CodeAnalysis
Imports System.Drawing
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty.Copart

    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CopartVehicleTypeMakeLink
        Inherits InsObject


#Region "Public Properties"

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

        <DataField("copartmake_id")>
        <DataMember(Name:="CopartMakeId", EmitDefaultValue:=False)>
        Protected m_CopartMakeId As IdValue
        Public Property CopartMakeId() As IdValue
            Get
                ' Both id getters create an IdValue on first read, so they never return Nothing. A
                ' link built without setting either id therefore reads back as two fresh IdValue
                ' objects.
                If m_CopartMakeId Is Nothing Then m_CopartMakeId = New IdValue
                Return m_CopartMakeId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue2(m_CopartMakeId, value)
            End Set
        End Property

        <DataField("copartvehicletype_id")>
        <DataMember(Name:="CopartVehicleTypeId", EmitDefaultValue:=False)>
        Protected m_CopartVehicleTypeId As IdValue
        Public Property CopartVehicleTypeId() As IdValue
            Get
                If m_CopartVehicleTypeId Is Nothing Then m_CopartVehicleTypeId = New IdValue
                Return m_CopartVehicleTypeId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue2(m_CopartVehicleTypeId, value)
            End Set
        End Property

#End Region

#Region "Serialization"

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' A whitespace-only code or description is turned into Nothing so that
            ' EmitDefaultValue:=False keeps it out of the payload.
            If String.IsNullOrWhiteSpace(m_CopartCode) Then
                m_CopartCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If

        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' Puts String.Empty back after writing, so a description that was "  " is now "".
            If m_CopartCode Is Nothing Then
                m_CopartCode = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If


        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' Deserialization leaves absent members as Nothing, so both strings are filled with
            ' String.Empty here and callers can use them without a Nothing check.
            If m_CopartCode Is Nothing Then
                m_CopartCode = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If


        End Sub

#End Region

    End Class

End Namespace
