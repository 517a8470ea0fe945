' Holds eleven optional text values for a data-contract object derived from InsObject, and keeps
' blank values out of serialized output. Each property reads its backing field directly and writes
' through the inherited SetFieldValue. Just before writing, OnSerializingMethod turns every null,
' empty or whitespace-only field into Nothing so EmitDefaultValue:=False drops it. Once writing
' ends, OnSerializedMethod puts String.Empty back. OnDeserializedMethod applies the same
' Nothing-to-String.Empty step to members missing from incoming data, and IsEmpty reports whether
' all eleven fields lack text.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Objects.ThirdParty
    <Serializable(),
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class SupplementA
        Inherits InsObject

        ''' <summary>
        ''' The wire name comes from each DataMember Name, not from the m_ field name.
        ''' EmitDefaultValue:=False omits a String member only when the field is Nothing, not when
        ''' it is String.Empty, which is why the serialization hooks below swap blanks for Nothing.
        ''' </summary>
        <DataMember(Name:="OrganizationCodeLevel1", EmitDefaultValue:=False)> Protected m_OrganizationCodeLevel1 As String = String.Empty
        <DataMember(Name:="OrganizationCodeLevel2", EmitDefaultValue:=False)> Protected m_OrganizationCodeLevel2 As String = String.Empty
        <DataMember(Name:="OrganizationCodeLevel3", EmitDefaultValue:=False)> Protected m_OrganizationCodeLevel3 As String = String.Empty
        <DataMember(Name:="OrganizationCodeLevel4", EmitDefaultValue:=False)> Protected m_OrganizationCodeLevel4 As String = String.Empty
        <DataMember(Name:="SpecialField1", EmitDefaultValue:=False)> Protected m_SpecialField1 As String = String.Empty
        <DataMember(Name:="SpecialField2", EmitDefaultValue:=False)> Protected m_SpecialField2 As String = String.Empty
        <DataMember(Name:="SpecialField3", EmitDefaultValue:=False)> Protected m_SpecialField3 As String = String.Empty
        <DataMember(Name:="SpecialFieldA", EmitDefaultValue:=False)> Protected m_SpecialFieldA As String = String.Empty
        <DataMember(Name:="SpecialFieldB", EmitDefaultValue:=False)> Protected m_SpecialFieldB As String = String.Empty
        <DataMember(Name:="SpecialFieldC", EmitDefaultValue:=False)> Protected m_SpecialFieldC As String = String.Empty
        ''' <summary>
        ''' Held as a String like the others; nothing in this class parses or checks it as a number,
        ''' so any text is stored and serialized unchanged.
        ''' </summary>
        <DataMember(Name:="SpecialNumericField1", EmitDefaultValue:=False)> Protected m_SpecialNumericField1 As String = String.Empty


        ''' <summary>
        ''' Shadows rather than Overrides, so a caller holding this object as InsObject gets the
        ''' base IsEmpty, and only a SupplementA-typed reference reaches this one. It returns False
        ''' at the first field with any characters, and True only when all eleven are Nothing or
        ''' String.Empty.
        ''' </summary>
        Public Shadows Function IsEmpty() As Boolean

            ' IsNullOrEmpty, not IsNullOrWhiteSpace: a field of " " makes the object non-empty
            ' here, even though OnSerializingMethod treats that same value as blank and omits it.
            If (Not String.IsNullOrEmpty(m_OrganizationCodeLevel1)) Then Return False
            If (Not String.IsNullOrEmpty(m_OrganizationCodeLevel2)) Then Return False
            If (Not String.IsNullOrEmpty(m_OrganizationCodeLevel3)) Then Return False
            If (Not String.IsNullOrEmpty(m_OrganizationCodeLevel4)) Then Return False
            If (Not String.IsNullOrEmpty(m_SpecialField1)) Then Return False
            If (Not String.IsNullOrEmpty(m_SpecialField2)) Then Return False
            If (Not String.IsNullOrEmpty(m_SpecialField3)) Then Return False
            If (Not String.IsNullOrEmpty(m_SpecialFieldA)) Then Return False
            If (Not String.IsNullOrEmpty(m_SpecialFieldB)) Then Return False
            If (Not String.IsNullOrEmpty(m_SpecialFieldC)) Then Return False
            If (Not String.IsNullOrEmpty(m_SpecialNumericField1)) Then Return False

            ' Reached only when every check above passed; for example, a freshly built object
            ' whose initializers left all fields String.Empty.
            Return True
        End Function

#Region "Properties"
        Public Property OrganizationCodeLevel1() As String
            Get
                Return m_OrganizationCodeLevel1
            End Get
            Set(ByVal value As String)
                ' Writes go through the inherited SetFieldValue with the field, the new value, the
                ' property name as a literal and True. The compiler does not tie the literal to
                ' the property, so renaming the property leaves it stale unless it is edited too.
                SetFieldValue(m_OrganizationCodeLevel1, value, "OrganizationCodeLevel1", True)
            End Set
        End Property

        Public Property OrganizationCodeLevel2() As String
            Get
                Return m_OrganizationCodeLevel2
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_OrganizationCodeLevel2, value, "OrganizationCodeLevel2", True)
            End Set
        End Property

        Public Property OrganizationCodeLevel3() As String
            Get
                Return m_OrganizationCodeLevel3
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_OrganizationCodeLevel3, value, "OrganizationCodeLevel3", True)
            End Set
        End Property

        Public Property OrganizationCodeLevel4() As String
            Get
                Return m_OrganizationCodeLevel4
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_OrganizationCodeLevel4, value, "OrganizationCodeLevel4", True)
            End Set
        End Property

        Public Property SpecialField1() As String
            Get
                Return m_SpecialField1
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialField1, value, "SpecialField1", True)
            End Set
        End Property

        Public Property SpecialField2() As String
            Get
                Return m_SpecialField2
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialField2, value, "SpecialField2", True)
            End Set
        End Property

        Public Property SpecialField3() As String
            Get
                Return m_SpecialField3
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialField3, value, "SpecialField3", True)
            End Set
        End Property

        Public Property SpecialFieldA() As String
            Get
                Return m_SpecialFieldA
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialFieldA, value, "SpecialFieldA", True)
            End Set
        End Property

        Public Property SpecialFieldB() As String
            Get
                Return m_SpecialFieldB
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialFieldB, value, "SpecialFieldB", True)
            End Set
        End Property

        Public Property SpecialFieldC() As String
            Get
                Return m_SpecialFieldC
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SpecialFieldC, value, "SpecialFieldC", True)
            End Set
        End Property

        Public Property SpecialNumericField1() As String
            Get
                Return m_SpecialNumericField1
            End Get
            Set(ByVal value As String)
                ' Same call pattern as the other setters; this class does no numeric parsing or
                ' trimming before handing the value on.
                SetFieldValue(m_SpecialNumericField1, value, "SpecialNumericField1", True)
            End Set
        End Property

#End Region

#Region "Serialization Management"
        ' the OnSerializingMethod method
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs just before the serializer reads the fields. Null, empty and whitespace-only
            ' values become Nothing, so EmitDefaultValue:=False leaves them out. For example,
            ' m_OrganizationCodeLevel1 = "  " becomes Nothing and no OrganizationCodeLevel1 member
            ' is written, while "A1" is kept and written as is.
            If String.IsNullOrWhiteSpace(m_OrganizationCodeLevel1) Then
                m_OrganizationCodeLevel1 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_OrganizationCodeLevel2) Then
                m_OrganizationCodeLevel2 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_OrganizationCodeLevel3) Then
                m_OrganizationCodeLevel3 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_OrganizationCodeLevel4) Then
                m_OrganizationCodeLevel4 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SpecialField1) Then
                m_SpecialField1 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SpecialField2) Then
                m_SpecialField2 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SpecialField3) Then
                m_SpecialField3 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SpecialFieldA) Then
                m_SpecialFieldA = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SpecialFieldB) Then
                m_SpecialFieldB = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SpecialFieldC) Then
                m_SpecialFieldC = Nothing
            End If

            ' This is the last of the eleven fields. A field added to the class needs its own step
            ' here, in both hooks below, and in IsEmpty. Otherwise its String.Empty is written
            ' out, and a missing member leaves it Nothing after reading.
            If String.IsNullOrWhiteSpace(m_SpecialNumericField1) Then
                m_SpecialNumericField1 = Nothing
            End If

        End Sub

        ' the OnSerializedMethod method
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Runs after writing finishes and turns each field the previous hook set to Nothing
            ' back into String.Empty, so the getters return "" again. Whitespace is not restored:
            ' a field that held "  " before serializing holds "" afterwards. If writing throws,
            ' this hook is not reached and the nulled fields stay Nothing.
            If m_OrganizationCodeLevel1 Is Nothing Then
                m_OrganizationCodeLevel1 = String.Empty
            End If

            If m_OrganizationCodeLevel2 Is Nothing Then
                m_OrganizationCodeLevel2 = String.Empty
            End If

            If m_OrganizationCodeLevel3 Is Nothing Then
                m_OrganizationCodeLevel3 = String.Empty
            End If

            If m_OrganizationCodeLevel4 Is Nothing Then
                m_OrganizationCodeLevel4 = String.Empty
            End If

            If m_SpecialField1 Is Nothing Then
                m_SpecialField1 = String.Empty
            End If

            If m_SpecialField2 Is Nothing Then
                m_SpecialField2 = String.Empty
            End If

            If m_SpecialField3 Is Nothing Then
                m_SpecialField3 = String.Empty
            End If

            If m_SpecialFieldA Is Nothing Then
                m_SpecialFieldA = String.Empty
            End If

            If m_SpecialFieldB Is Nothing Then
                m_SpecialFieldB = String.Empty
            End If

            If m_SpecialFieldC Is Nothing Then
                m_SpecialFieldC = String.Empty
            End If

            If m_SpecialNumericField1 Is Nothing Then
                m_SpecialNumericField1 = String.Empty
            End If

        End Sub

        ' the OnDeserializedMethod method
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' DataContractSerializer builds the object without running field initializers. Any
            ' member absent from the incoming data, which includes every blank one given how they
            ' are written, is therefore left Nothing, and this hook restores the String.Empty
            ' default for each.
            If m_OrganizationCodeLevel1 Is Nothing Then
                m_OrganizationCodeLevel1 = String.Empty
            End If

            If m_OrganizationCodeLevel2 Is Nothing Then
                m_OrganizationCodeLevel2 = String.Empty
            End If

            If m_OrganizationCodeLevel3 Is Nothing Then
                m_OrganizationCodeLevel3 = String.Empty
            End If

            If m_OrganizationCodeLevel4 Is Nothing Then
                m_OrganizationCodeLevel4 = String.Empty
            End If

            If m_SpecialField1 Is Nothing Then
                m_SpecialField1 = String.Empty
            End If

            If m_SpecialField2 Is Nothing Then
                m_SpecialField2 = String.Empty
            End If

            If m_SpecialField3 Is Nothing Then
                m_SpecialField3 = String.Empty
            End If

            If m_SpecialFieldA Is Nothing Then
                m_SpecialFieldA = String.Empty
            End If

            If m_SpecialFieldB Is Nothing Then
                m_SpecialFieldB = String.Empty
            End If

            If m_SpecialFieldC Is Nothing Then
                m_SpecialFieldC = String.Empty
            End If

            ' Same step as in OnSerializedMethod; the two lists need to name the same fields for
            ' both paths to leave no Nothing behind.
            If m_SpecialNumericField1 Is Nothing Then
                m_SpecialNumericField1 = String.Empty
            End If
        End Sub
#End Region

    End Class
End Namespace
