' Holds one row of the HLDIAux table, keyed by hldiaux_id, with a model-year range, a make and a
' body type, and copies such rows into the shared VehicleInfoLookupResults shape. Every setter
' except the id's goes through the base class SetFieldValue, passing the property name. The
' collection overload of ConvertToGeneric calls the single-row overload once per row. Three
' serialization callbacks keep Make non-null in memory, and they leave a blank Make out of the
' serialized form.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.VehicleInfoLookup

    <Serializable()>
    <DataContract(Name:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "HLDIAux", "", New String() {"hldiaux_id"})>
    Public Class HLDIAuxLookup
        Inherits InsObject

#Region "Class Member Declarations"

        ''' <summary>
        ''' This is the key column named in the DataTable attribute. It is the only field whose
        ''' property writes it directly instead of through SetFieldValue.
        ''' </summary>
        <DataField("hldiaux_id"), DataMember(name:="hldiAuxId", EmitDefaultValue:=False)> Protected m_hldiAuxId As Integer
        <DataField("min_year"), DataMember(name:="MinYear", EmitDefaultValue:=False)> Private m_MinYear As Integer
        <DataField("max_year"), DataMember(name:="MaxYear", EmitDefaultValue:=False)> Private m_MaxYear As Integer
        <DataField("make"), DataMember(name:="Make", EmitDefaultValue:=False)> Private m_Make As String = String.Empty
        <DataField("bodytype_id"), DataMember(name:="BodyTypeId", EmitDefaultValue:=False)> Private m_BodyTypeId As Integer
        <DataField("body_type"), DataMember(name:="BodyType", EmitDefaultValue:=False)> Private m_BodyType As String
#End Region

#Region "Property Declarations"

        Public Property hldiAuxId As Integer
            Get
                Return m_hldiAuxId
            End Get
            Set(value As Integer)
                m_hldiAuxId = value
            End Set
        End Property

        Public Property MinYear As Integer
            Get
                Return m_MinYear
            End Get

            Set(value As Integer)
                ' Nothing here or in the conversion checks that MinYear does not exceed MaxYear.
                ' Both values are copied to the result as stored.
                MyBase.SetFieldValue(m_MinYear, value, "MinYear")
            End Set
        End Property

        Public Property MaxYear As Integer
            Get
                Return m_MaxYear
            End Get

            Set(value As Integer)
                MyBase.SetFieldValue(m_MaxYear, value, "MaxYear")
            End Set
        End Property

        Public Property Make As String
            Get
                Return m_Make
            End Get

            Set(value As String)
                MyBase.SetFieldValue(m_Make, value, "Make")
            End Set
        End Property

        Public Property BodyTypeId As Integer
            Get
                Return m_BodyTypeId
            End Get

            Set(value As Integer)
                MyBase.SetFieldValue(m_BodyTypeId, value, "BodyTypeId")
            End Set
        End Property

        Public Property BodyType As String
            Get
                Return m_BodyType
            End Get

            Set(value As String)
                MyBase.SetFieldValue(m_BodyType, value, "BodyType")
            End Set
        End Property

#End Region

#Region " Class Methods "

        ''' <summary>
        ''' Appends to destination without clearing it, adding one new result per source item in
        ''' source order. An empty source adds nothing, and a destination that is Nothing makes Add
        ''' throw as soon as a row exists.
        ''' </summary>
        Public Shared Sub ConvertToGeneric(source As InsCollection(Of HLDIAuxLookup), ByRef destination As InsCollection(Of VehicleInfoLookup.VehicleInfoLookupResults))
            For Each lookupItem In source
                Dim newItem As New VehicleInfoLookup.VehicleInfoLookupResults
                ConvertToGeneric(lookupItem, newItem)
                destination.Add(newItem)
            Next
        End Sub

        Public Shared Sub ConvertToGeneric(source As Objects.VehicleInfoLookup.HLDIAuxLookup, ByRef destination As Objects.VehicleInfoLookup.VehicleInfoLookupResults)
            ' The same id fills both Id and ModelISOId, so a reader of either one gets the
            ' hldiaux_id value.
            destination.Id = source.hldiAuxId
            destination.ModelISOId = source.hldiAuxId
            ' The result is tagged HLDI, which is the same tag HLDILookup uses, so the type id
            ' alone does not separate the two tables.
            destination.VehicleInfoLookupTypeId = Diamond.Common.Enums.VehicleInfoLookupType.VehicleInfoLookupType.HLDI
            destination.MinYear = source.MinYear
            destination.MaxYear = source.MaxYear
            destination.Make = source.Make
            destination.BodyTypeId = source.BodyTypeId
            destination.BodyType = source.BodyType
        End Sub

        ''' <summary>
        ''' With EmitDefaultValue set to False, a member that is Nothing is not written. A Make that
        ''' is empty or only spaces is therefore cleared before writing, which leaves it out.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Collapse empty strings to null to save the serialization bytes.
            If String.IsNullOrWhiteSpace(m_Make) Then
                m_Make = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing to undo the clearing, so the live object holds String.Empty again. A
        ''' Make of only spaces comes back as an empty string, not as its earlier text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Make Is Nothing Then m_Make = String.Empty
        End Sub

        ''' <summary>
        ''' A Make that was left out of the stream arrives as Nothing, because field initializers do
        ''' not run on a deserialized instance. This resets it to String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Make Is Nothing Then m_Make = String.Empty
        End Sub

#End Region

    End Class

End Namespace
