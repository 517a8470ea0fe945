' Holds one employer record of an export file as fourteen string fields, each exposed through a
' property whose setter hands the change to the inherited SetFieldValue. The class is a data
' contract, and three serialization callbacks keep the fields consistent around serialization.
' Before writing, blank or whitespace-only fields are set to Nothing so they are left out of the
' output. After writing, and after reading, any field that is Nothing becomes String.Empty, so
' code holding an instance sees empty strings rather than Nothing for blank fields.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    ''' <summary>
    ''' Both Serializable and DataContract apply. Members are chosen by the DataMember attributes on
    ''' the private fields, not on the properties.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CorvelExportFileEmployerRecord
        Inherits InsObject


        ''' <summary>
        ''' EmitDefaultValue False means a field that is Nothing is left out of serialized output.
        ''' The same pattern repeats for all fourteen fields, and each DataMember name matches its
        ''' property name.
        ''' </summary>
        <DataMember(Name:="Field01", EmitDefaultValue:=False)> <DataField("field01")> Private m_Field01 As String
        Public Property Field01() As String
            Get
                Return m_Field01
            End Get
            Set(ByVal value As String)
                ' The setter passes the backing field, the new value and the property name as a
                ' string to SetFieldValue, so renaming a property also needs this string changed
                ' to match.
                SetFieldValue(m_Field01, value, "Field01")
            End Set
        End Property


        <DataMember(Name:="Field02", EmitDefaultValue:=False)> <DataField("field02")> Private m_Field02 As String
        Public Property Field02() As String
            Get
                Return m_Field02
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field02, value, "Field02")
            End Set
        End Property


        <DataMember(Name:="Field03", EmitDefaultValue:=False)> <DataField("field03")> Private m_Field03 As String
        Public Property Field03() As String
            Get
                Return m_Field03
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field03, value, "Field03")
            End Set
        End Property


        <DataMember(Name:="Field04", EmitDefaultValue:=False)> <DataField("field04")> Private m_Field04 As String
        Public Property Field04() As String
            Get
                Return m_Field04
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field04, value, "Field04")
            End Set
        End Property


        <DataMember(Name:="Field05", EmitDefaultValue:=False)> <DataField("field05")> Private m_Field05 As String
        Public Property Field05() As String
            Get
                Return m_Field05
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field05, value, "Field05")
            End Set
        End Property


        <DataMember(Name:="Field06", EmitDefaultValue:=False)> <DataField("field06")> Private m_Field06 As String
        Public Property Field06() As String
            Get
                Return m_Field06
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field06, value, "Field06")
            End Set
        End Property


        <DataMember(Name:="Field07", EmitDefaultValue:=False)> <DataField("field07")> Private m_Field07 As String
        Public Property Field07() As String
            Get
                Return m_Field07
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field07, value, "Field07")
            End Set
        End Property


        <DataMember(Name:="Field08", EmitDefaultValue:=False)> <DataField("field08")> Private m_Field08 As String
        Public Property Field08() As String
            Get
                Return m_Field08
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field08, value, "Field08")
            End Set
        End Property


        <DataMember(Name:="Field09", EmitDefaultValue:=False)> <DataField("field09")> Private m_Field09 As String
        Public Property Field09() As String
            Get
                Return m_Field09
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field09, value, "Field09")
            End Set
        End Property


        <DataMember(Name:="Field10", EmitDefaultValue:=False)> <DataField("field10")> Private m_Field10 As String
        Public Property Field10() As String
            Get
                Return m_Field10
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field10, value, "Field10")
            End Set
        End Property


        <DataMember(Name:="Field11", EmitDefaultValue:=False)> <DataField("field11")> Private m_Field11 As String
        Public Property Field11() As String
            Get
                Return m_Field11
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field11, value, "Field11")
            End Set
        End Property


        <DataMember(Name:="Field12", EmitDefaultValue:=False)> <DataField("field12")> Private m_Field12 As String
        Public Property Field12() As String
            Get
                Return m_Field12
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field12, value, "Field12")
            End Set
        End Property


        <DataMember(Name:="Field13", EmitDefaultValue:=False)> <DataField("field13")> Private m_Field13 As String
        Public Property Field13() As String
            Get
                Return m_Field13
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field13, value, "Field13")
            End Set
        End Property


        ''' <summary>
        ''' Field14 is the last field. A new field needs matching lines in all three callbacks
        ''' below, or it will skip the blank-to-Nothing and Nothing-to-empty conversions.
        ''' </summary>
        <DataMember(Name:="Field14", EmitDefaultValue:=False)> <DataField("field14")> Private m_Field14 As String
        Public Property Field14() As String
            Get
                Return m_Field14
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Field14, value, "Field14")
            End Set
        End Property

#Region " Serialization Methods "
        ''' <summary>
        ''' Runs just before serialization. IsNullOrWhiteSpace catches Nothing, empty and
        ''' whitespace-only values. For example, a field holding three spaces becomes Nothing and,
        ''' because EmitDefaultValue is False, is not written at all. These writes go straight to
        ''' the fields, so they do not pass through SetFieldValue.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Each of the fourteen fields is checked on its own line, and no check reads another
            ' field, so the order of these lines does not matter.
            If String.IsNullOrWhiteSpace(m_Field01) Then m_Field01 = Nothing
            If String.IsNullOrWhiteSpace(m_Field02) Then m_Field02 = Nothing
            If String.IsNullOrWhiteSpace(m_Field03) Then m_Field03 = Nothing
            If String.IsNullOrWhiteSpace(m_Field04) Then m_Field04 = Nothing
            If String.IsNullOrWhiteSpace(m_Field05) Then m_Field05 = Nothing
            If String.IsNullOrWhiteSpace(m_Field06) Then m_Field06 = Nothing
            If String.IsNullOrWhiteSpace(m_Field07) Then m_Field07 = Nothing
            If String.IsNullOrWhiteSpace(m_Field08) Then m_Field08 = Nothing
            If String.IsNullOrWhiteSpace(m_Field09) Then m_Field09 = Nothing
            If String.IsNullOrWhiteSpace(m_Field10) Then m_Field10 = Nothing
            If String.IsNullOrWhiteSpace(m_Field11) Then m_Field11 = Nothing
            If String.IsNullOrWhiteSpace(m_Field12) Then m_Field12 = Nothing
            If String.IsNullOrWhiteSpace(m_Field13) Then m_Field13 = Nothing
            If String.IsNullOrWhiteSpace(m_Field14) Then m_Field14 = Nothing

        End Sub

        ''' <summary>
        ''' Runs after serialization and puts String.Empty back wherever OnSerializingMethod left
        ''' Nothing, so the object stays usable afterwards. The original text is not restored: the
        ''' field that held three spaces now holds an empty string.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Checking only for Nothing, not for whitespace, is enough here because
            ' OnSerializingMethod has already turned every blank value into Nothing.
            If m_Field01 Is Nothing Then m_Field01 = String.Empty
            If m_Field02 Is Nothing Then m_Field02 = String.Empty
            If m_Field03 Is Nothing Then m_Field03 = String.Empty
            If m_Field04 Is Nothing Then m_Field04 = String.Empty
            If m_Field05 Is Nothing Then m_Field05 = String.Empty
            If m_Field06 Is Nothing Then m_Field06 = String.Empty
            If m_Field07 Is Nothing Then m_Field07 = String.Empty
            If m_Field08 Is Nothing Then m_Field08 = String.Empty
            If m_Field09 Is Nothing Then m_Field09 = String.Empty
            If m_Field10 Is Nothing Then m_Field10 = String.Empty
            If m_Field11 Is Nothing Then m_Field11 = String.Empty
            If m_Field12 Is Nothing Then m_Field12 = String.Empty
            If m_Field13 Is Nothing Then m_Field13 = String.Empty
            If m_Field14 Is Nothing Then m_Field14 = String.Empty

        End Sub

        ''' <summary>
        ''' Runs after deserialization. Members left out of the data, such as blank fields, are
        ''' never assigned, and the serializer does not run the constructor, so those fields arrive
        ''' as Nothing. Each one is set to String.Empty here, giving the same state as after
        ''' OnSerializedMethod.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Field01 Is Nothing Then m_Field01 = String.Empty
            If m_Field02 Is Nothing Then m_Field02 = String.Empty
            If m_Field03 Is Nothing Then m_Field03 = String.Empty
            If m_Field04 Is Nothing Then m_Field04 = String.Empty
            If m_Field05 Is Nothing Then m_Field05 = String.Empty
            If m_Field06 Is Nothing Then m_Field06 = String.Empty
            If m_Field07 Is Nothing Then m_Field07 = String.Empty
            If m_Field08 Is Nothing Then m_Field08 = String.Empty
            If m_Field09 Is Nothing Then m_Field09 = String.Empty
            If m_Field10 Is Nothing Then m_Field10 = String.Empty
            If m_Field11 Is Nothing Then m_Field11 = String.Empty
            If m_Field12 Is Nothing Then m_Field12 = String.Empty
            If m_Field13 Is Nothing Then m_Field13 = String.Empty
            If m_Field14 Is Nothing Then m_Field14 = String.Empty

        End Sub
#End Region
    End Class
End Namespace
