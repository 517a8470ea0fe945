' Holds one year, make, model and new-cost record identified by an IdValue, and maps it onto
' VehicleInfoLookupResults with the Kelley lookup type. The collection overload of
' ConvertToGeneric calls the single-record overload once per item. Setters go through the
' inherited SetFieldValue. The three serialization callbacks keep a blank Make or Model out of the
' written data, while leaving those fields as String.Empty rather than Nothing afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.VehicleInfoLookup

Namespace Objects.VehicleInfoLookup
    <DataTable("Connection_Company", "KelleyLookup", "", "kelleylookup_id")>
    <Serializable()>
    <DataContract(Name:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class KelleyLookup
        Inherits InsObject

#Region " Member Variables "

        <DataField("kelleylookup_id")>
        <DataMember(name:="KelleyLookupId", EmitDefaultValue:=False)>
        Private m_KelleyLookupId As IdValue

        <DataField("year")>
        <DataMember(name:="Year", EmitDefaultValue:=False)>
        Private m_Year As Integer

        <DataField("make")>
        <DataMember(name:="Make", EmitDefaultValue:=False)>
        Private m_Make As String = String.Empty

        <DataField("model")>
        <DataMember(name:="Model", EmitDefaultValue:=False)>
        Private m_Model As String = String.Empty

        <DataField("cost_new")>
        <DataMember(name:="CostNew", EmitDefaultValue:=False)>
        Private m_CostNew As Decimal

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Creates an empty IdValue on first read, so the getter never returns Nothing, even after
        ''' deserialization left the field unset. ConvertToGeneric relies on this when it reads .Id.
        ''' </summary>
        Public Property KelleyLookupId() As IdValue
            Get
                If m_KelleyLookupId Is Nothing Then
                    m_KelleyLookupId = New IdValue()
                End If
                Return m_KelleyLookupId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_KelleyLookupId, value, "KelleyLookupId", True)
            End Set
        End Property

        Public Property Year() As Integer
            Get
                Return m_Year
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_Year, value, "Year", True)
            End Set
        End Property

        Public Property Make() As String
            Get
                Return m_Make
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Make, value, "Make", True)
            End Set
        End Property

        Public Property Model() As String
            Get
                Return m_Model
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Model, value, "Model", True)
            End Set
        End Property

        Public Property CostNew() As Decimal
            Get
                Return m_CostNew
            End Get
            Set(value As Decimal)
                SetFieldValue(Of Decimal)(m_CostNew, value, "CostNew", True)
            End Set
        End Property

#End Region

#Region " Conversion Methods "

        ''' <summary>
        ''' Appends one converted result per source item to an existing destination. Because
        ''' destination is only added to, it must not be Nothing; an empty source leaves it
        ''' unchanged.
        ''' </summary>
        Public Shared Sub ConvertToGeneric(source As InsCollection(Of KelleyLookup), ByRef destination As InsCollection(Of VehicleInfoLookupResults))
            For Each obj As KelleyLookup In source
                Dim genObj As VehicleInfoLookupResults = New VehicleInfoLookupResults
                ConvertToGeneric(obj, genObj)
                destination.Add(genObj)
            Next
        End Sub

        ''' <summary>
        ''' Only Id, the lookup type, Year, Make, Model and CostNew are set. Unlike the custom
        ''' conversion, ModelISOId and Description keep whatever destination already held.
        ''' </summary>
        Public Shared Sub ConvertToGeneric(source As KelleyLookup, ByRef destination As VehicleInfoLookupResults)
            destination.Id = source.KelleyLookupId.Id
            destination.VehicleInfoLookupTypeId = Diamond.Common.Enums.VehicleInfoLookupType.VehicleInfoLookupType.Kelley
            destination.Year = source.Year
            destination.Make = source.Make
            destination.Model = source.Model
            destination.CostNew = source.CostNew
        End Sub

#End Region

        ''' <summary>
        ''' A blank Make or Model becomes Nothing so that EmitDefaultValue:=False omits it.
        ''' OnSerializedMethod then restores String.Empty, so a value of "  " ends up as "".
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Make) Then
                m_Make = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Model) Then
                m_Model = Nothing
            End If
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Make Is Nothing Then
                m_Make = String.Empty
            End If
            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Members absent from the input stay Nothing because field initializers do not run during
        ''' deserialization; they are reset to String.Empty to match a new instance.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Make Is Nothing Then
                m_Make = String.Empty
            End If
            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If
        End Sub
    End Class
End Namespace
