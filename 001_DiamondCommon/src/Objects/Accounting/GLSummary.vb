' Holds a description with month-to-date and year-to-date decimal totals as a data contract
' object, writing each property through the inherited SetFieldValue. Its serialization callbacks
' keep Description out of the output when it is blank, and leave String.Empty rather than Nothing
' in the object after a write or a read.
Imports System.Runtime.Serialization

Namespace Objects.Accounting
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class GLSummary
        Inherits InsObject

        ''' <summary>
        ''' Because EmitDefaultValue is False, a total of exactly 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="MonthToDateTotal", EmitDefaultValue:=False)> Protected m_MonthToDateTotal As Decimal
        <DataMember(Name:="YearToDateTotal", EmitDefaultValue:=False)> Protected m_YearToDateTotal As Decimal
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty

        Public Property MonthToDateTotal() As Decimal
            Get
                Return m_MonthToDateTotal
            End Get
            Set(value As Decimal)
                SetFieldValue(m_MonthToDateTotal, value, "MonthToDateTotal", True)
            End Set
        End Property
        Public Property YearToDateTotal() As Decimal
            Get
                Return m_YearToDateTotal
            End Get
            Set(value As Decimal)
                SetFieldValue(m_YearToDateTotal, value, "YearToDateTotal", True)
            End Set
        End Property
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' A Description of "" or "  " is set to Nothing here so it is omitted. OnSerialized then
        ''' leaves it as "", whatever whitespace it held.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Data contract deserialization skips the String.Empty initializer, so without this step
        ''' an omitted Description would stay Nothing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
        End Sub
    End Class
End Namespace
