' Holds one claim record as sixteen positional string fields, built the same way as
' CorvelExportFileClaimRecord but with fewer columns. Property getters return the backing field,
' and setters hand the field, value and name to the inherited SetFieldValue. A serialization pass
' clears blank values to Nothing so they are omitted from the output, then restores String.Empty
' after the write. On reading, any member that did not arrive is also set to String.Empty. Outside
' a pass, fields touched by those callbacks read as strings.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    ''' <summary>
    ''' DataContract limits what is written to the DataMember fields and places them in the given
    ''' XML namespace; a reader using a different namespace would not match the members.
    ''' Serializable also admits the runtime formatters.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CorvelExportFileClaimRecord2
        Inherits InsObject

#Region "Private Properties"

        ''' <summary>
        ''' The output element is named Field01 by DataMember, independent of the private name;
        ''' DataField carries a separate lowercase name. EmitDefaultValue:=False makes a Nothing
        ''' value disappear from the output instead of being written as an empty element.
        ''' </summary>
        <DataField("field01"), DataMember(Name:="Field01", EmitDefaultValue:=False)>
        Private m_Field01 As String

        <DataField("field02"), DataMember(Name:="Field02", EmitDefaultValue:=False)>
        Private m_Field02 As String

        <DataField("field03"), DataMember(Name:="Field03", EmitDefaultValue:=False)>
        Private m_Field03 As String

        <DataField("field04"), DataMember(Name:="Field04", EmitDefaultValue:=False)>
        Private m_Field04 As String

        <DataField("field05"), DataMember(Name:="Field05", EmitDefaultValue:=False)>
        Private m_Field05 As String

        <DataField("field06"), DataMember(Name:="Field06", EmitDefaultValue:=False)>
        Private m_Field06 As String

        <DataField("field07"), DataMember(Name:="Field07", EmitDefaultValue:=False)>
        Private m_Field07 As String

        <DataField("field08"), DataMember(Name:="Field08", EmitDefaultValue:=False)>
        Private m_Field08 As String

        <DataField("field09"), DataMember(Name:="Field09", EmitDefaultValue:=False)>
        Private m_Field09 As String

        <DataField("field10"), DataMember(Name:="Field10", EmitDefaultValue:=False)>
        Private m_Field10 As String

        <DataField("field11"), DataMember(Name:="Field11", EmitDefaultValue:=False)>
        Private m_Field11 As String

        <DataField("field12"), DataMember(Name:="Field12", EmitDefaultValue:=False)>
        Private m_Field12 As String

        <DataField("field13"), DataMember(Name:="Field13", EmitDefaultValue:=False)>
        Private m_Field13 As String

        <DataField("field14"), DataMember(Name:="Field14", EmitDefaultValue:=False)>
        Private m_Field14 As String

        <DataField("field15"), DataMember(Name:="Field15", EmitDefaultValue:=False)>
        Private m_Field15 As String

        ''' <summary>
        ''' The last field. A seventeenth field would need a matching line in all three callbacks,
        ''' or a blank value would be written as an empty element, or a missing one would stay
        ''' Nothing after reading.
        ''' </summary>
        <DataField("field16"), DataMember(Name:="Field16", EmitDefaultValue:=False)>
        Private m_Field16 As String

#End Region

#Region "Public Properties"
        ''' <summary>
        ''' The getter returns the stored field unchanged, so on a new instance that has not been
        ''' assigned or serialized it can still be Nothing.
        ''' </summary>
        Public Property Field01() As String
            Get
                Return m_Field01
            End Get
            Set(ByVal Value As String)
                ' The setter delegates to the inherited SetFieldValue rather than assigning,
                ' passing the backing field, the value, the property name and True. The callbacks
                ' below bypass that helper by assigning fields directly.
                SetFieldValue(m_Field01, Value, "Field01", True)
            End Set
        End Property

        Public Property Field02() As String
            Get
                Return m_Field02
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field02, Value, "Field02", True)
            End Set
        End Property

        Public Property Field03() As String
            Get
                Return m_Field03
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field03, Value, "Field03", True)
            End Set
        End Property

        Public Property Field04() As String
            Get
                Return m_Field04
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field04, Value, "Field04", True)
            End Set
        End Property

        Public Property Field05() As String
            Get
                Return m_Field05
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field05, Value, "Field05", True)
            End Set
        End Property

        Public Property Field06() As String
            Get
                Return m_Field06
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field06, Value, "Field06", True)
            End Set
        End Property

        Public Property Field07() As String
            Get
                Return m_Field07
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field07, Value, "Field07", True)
            End Set
        End Property

        Public Property Field08() As String
            Get
                Return m_Field08
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field08, Value, "Field08", True)
            End Set
        End Property

        Public Property Field09() As String
            Get
                Return m_Field09
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field09, Value, "Field09", True)
            End Set
        End Property

        Public Property Field10() As String
            Get
                Return m_Field10
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field10, Value, "Field10", True)
            End Set
        End Property

        Public Property Field11() As String
            Get
                Return m_Field11
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field11, Value, "Field11", True)
            End Set
        End Property

        Public Property Field12() As String
            Get
                Return m_Field12
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field12, Value, "Field12", True)
            End Set
        End Property

        Public Property Field13() As String
            Get
                Return m_Field13
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field13, Value, "Field13", True)
            End Set
        End Property

        Public Property Field14() As String
            Get
                Return m_Field14
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field14, Value, "Field14", True)
            End Set
        End Property

        Public Property Field15() As String
            Get
                Return m_Field15
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field15, Value, "Field15", True)
            End Set
        End Property

        Public Property Field16() As String
            Get
                Return m_Field16
            End Get
            Set(ByVal Value As String)
                ' The quoted name must match the property; a copied block that keeps an older name
                ' would report the wrong field to SetFieldValue.
                SetFieldValue(m_Field16, Value, "Field16", True)
            End Set
        End Property

#End Region

#Region "Serialization Methods"
        ''' <summary>
        ''' Called before writing. Turning blank text into Nothing lets EmitDefaultValue:=False
        ''' leave those members out. Because it changes the object itself, OnSerializedMethod must
        ''' run afterwards to restore strings.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Nothing, an empty string and whitespace-only text all count as blank. For example, a
            ' tab-only Field01 is cleared here and comes back as String.Empty, not as the tab.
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
            If String.IsNullOrWhiteSpace(m_Field15) Then m_Field15 = Nothing
            If String.IsNullOrWhiteSpace(m_Field16) Then m_Field16 = Nothing

        End Sub

        ''' <summary>
        ''' Called once the write completes, replacing each Nothing with String.Empty so the object
        ''' looks as it did, except that whitespace-only values are now empty. A write that throws
        ''' partway never reaches this step.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_Field01 Is Nothing) Then m_Field01 = String.Empty
            If (m_Field02 Is Nothing) Then m_Field02 = String.Empty
            If (m_Field03 Is Nothing) Then m_Field03 = String.Empty
            If (m_Field04 Is Nothing) Then m_Field04 = String.Empty
            If (m_Field05 Is Nothing) Then m_Field05 = String.Empty
            If (m_Field06 Is Nothing) Then m_Field06 = String.Empty
            If (m_Field07 Is Nothing) Then m_Field07 = String.Empty
            If (m_Field08 Is Nothing) Then m_Field08 = String.Empty
            If (m_Field09 Is Nothing) Then m_Field09 = String.Empty
            If (m_Field10 Is Nothing) Then m_Field10 = String.Empty
            If (m_Field11 Is Nothing) Then m_Field11 = String.Empty
            If (m_Field12 Is Nothing) Then m_Field12 = String.Empty
            If (m_Field13 Is Nothing) Then m_Field13 = String.Empty
            If (m_Field14 Is Nothing) Then m_Field14 = String.Empty
            If (m_Field15 Is Nothing) Then m_Field15 = String.Empty
            If (m_Field16 Is Nothing) Then m_Field16 = String.Empty

        End Sub

        ''' <summary>
        ''' Called after reading. Members absent from the input, which includes every blank one this
        ''' class wrote, are left as Nothing by the serializer until this step sets them to
        ''' String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Only Nothing is replaced; text that arrived in the input, even whitespace, is kept
            ' as it was read.
            If (m_Field01 Is Nothing) Then m_Field01 = String.Empty
            If (m_Field02 Is Nothing) Then m_Field02 = String.Empty
            If (m_Field03 Is Nothing) Then m_Field03 = String.Empty
            If (m_Field04 Is Nothing) Then m_Field04 = String.Empty
            If (m_Field05 Is Nothing) Then m_Field05 = String.Empty
            If (m_Field06 Is Nothing) Then m_Field06 = String.Empty
            If (m_Field07 Is Nothing) Then m_Field07 = String.Empty
            If (m_Field08 Is Nothing) Then m_Field08 = String.Empty
            If (m_Field09 Is Nothing) Then m_Field09 = String.Empty
            If (m_Field10 Is Nothing) Then m_Field10 = String.Empty
            If (m_Field11 Is Nothing) Then m_Field11 = String.Empty
            If (m_Field12 Is Nothing) Then m_Field12 = String.Empty
            If (m_Field13 Is Nothing) Then m_Field13 = String.Empty
            If (m_Field14 Is Nothing) Then m_Field14 = String.Empty
            If (m_Field15 Is Nothing) Then m_Field15 = String.Empty
            If (m_Field16 Is Nothing) Then m_Field16 = String.Empty

        End Sub
#End Region

    End Class
End Namespace
