' Holds one transaction-type row as a serializable data object: an id, two flags, two strings and
' a print reason id. Each value is mapped to a column by DataField and to a wire name by
' DataMember. Properties read fields directly and write through the inherited SetFieldValue. The
' three serialization callbacks share the two string fields. They turn blank text into Nothing
' before writing so it is omitted, and turn Nothing back into String.Empty after writing or
' reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization


Namespace Objects.Configuration

    ''' <summary>
    ''' The trailing DataTable argument is transtype_id, the column m_TransTypeId maps to.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "TransType", "", "transtype_id")>
    Public Class TransType
        Inherits InsObject

        'All Fields should use DataField
        'All Field properties should use DataMember
        <DataField("transtype_id")>
        <DataMember(Name:="TransTypeId", emitDefaultValue:=False)>
        Protected m_TransTypeId As Integer

        ''' <summary>
        ''' Status and RequireTeffTime are omitted from data contract output when False and read
        ''' back as False when absent.
        ''' </summary>
        <DataField("status")>
        <DataMember(Name:="Status", emitDefaultValue:=False)>
        Protected m_Status As Boolean

        <DataField("require_teff_time")>
        <DataMember(Name:="RequireTeffTime", emitDefaultValue:=False)>
        Protected m_RequireTeffTime As Boolean

        <DataField("transtype")>
        <DataMember(Name:="TransType", emitDefaultValue:=False)>
        Protected m_TransType As String

        <DataField("dscr")>
        <DataMember(Name:="Dscr", emitDefaultValue:=False)>
        Protected m_Dscr As String

        <DataField("printreason_id")>
        <DataMember(Name:="PrintReasonId", emitDefaultValue:=False)>
        Protected m_PrintReasonId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        'All Fields should have public properties
        Public Property TransTypeId As Integer
            Get
                Return m_TransTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_TransTypeId, value, "TransTypeId")
            End Set
        End Property

        Public Property Status As Boolean
            Get
                Return m_Status
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Status, value, "Status")
            End Set
        End Property

        Public Property RequireTeffTime As Boolean
            Get
                Return m_RequireTeffTime
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RequireTeffTime, value, "RequireTeffTime")
            End Set
        End Property

        ''' <summary>
        ''' The property hph is the public accessor for m_TransType. On the wire, and in the name
        ''' passed to SetFieldValue, this value is called TransType, so code and serialized data use
        ''' different names for it.
        ''' </summary>
        Public Property hph As String
            Get
                Return m_TransType
            End Get
            Set(value As String)
                SetFieldValue(m_TransType, value, "TransType")
            End Set
        End Property

        Public Property Dscr As String
            Get
                Return m_Dscr
            End Get
            Set(value As String)
                SetFieldValue(m_Dscr, value, "Dscr")
            End Set
        End Property

        Public Property PrintReasonId As Integer
            Get
                Return m_PrintReasonId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrintReasonId, value, "PrintReasonId")
            End Set
        End Property

#Region " Data Object Persistence "

        'DO NOT MODIFY CODE IN THIS REGION

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Both strings are handled alike. For example, Dscr set to " " is left out of the
            ' output and becomes String.Empty after OnSerializedMethod, while a non-blank
            ' TransType is written unchanged.
            If String.IsNullOrWhiteSpace(m_TransType) Then m_TransType = Nothing
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This undoes, on the live instance, the Nothing values set just before writing, so
            ' callers keep seeing String.Empty.
            If m_TransType Is Nothing Then m_TransType = String.Empty
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Strings absent from the input stay Nothing after reading, since the data contract
            ' serializer runs no constructor, so they are set to String.Empty here.
            If m_TransType Is Nothing Then m_TransType = String.Empty
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

#End Region

    End Class

End Namespace
