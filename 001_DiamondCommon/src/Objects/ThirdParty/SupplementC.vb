' Carries twenty optional text values, ten in an Identifier series and ten in a Parameter series,
' as a data-contract object derived from InsObject. Blank values are kept out of serialized
' output. Properties read their fields directly and write through the inherited SetFieldValue.
' OnSerializingMethod sets each null, empty or whitespace-only field to Nothing so
' EmitDefaultValue:=False skips it, and OnSerializedMethod puts String.Empty back once writing
' ends. OnDeserializedMethod gives String.Empty to any field the incoming data left unset, and
' IsEmpty reports whether all twenty fields lack text.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Objects.ThirdParty

    <Serializable(),
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class SupplementC
        Inherits InsObject

        ''' <summary>
        ''' Wire names come from each DataMember Name, not the m_ field name. The String.Empty
        ''' initializer is only the in-memory default. On its own it would still be written, since
        ''' EmitDefaultValue:=False drops a String only when it is Nothing, so OnSerializingMethod
        ''' nulls blanks first.
        ''' </summary>
        <DataMember(Name:="Identifier1", EmitDefaultValue:=False)> Protected m_Identifier1 As String = String.Empty
        <DataMember(Name:="Identifier2", EmitDefaultValue:=False)> Protected m_Identifier2 As String = String.Empty
        <DataMember(Name:="Identifier3", EmitDefaultValue:=False)> Protected m_Identifier3 As String = String.Empty
        <DataMember(Name:="Identifier4", EmitDefaultValue:=False)> Protected m_Identifier4 As String = String.Empty
        <DataMember(Name:="Identifier5", EmitDefaultValue:=False)> Protected m_Identifier5 As String = String.Empty
        <DataMember(Name:="Identifier6", EmitDefaultValue:=False)> Protected m_Identifier6 As String = String.Empty
        <DataMember(Name:="Identifier7", EmitDefaultValue:=False)> Protected m_Identifier7 As String = String.Empty
        <DataMember(Name:="Identifier8", EmitDefaultValue:=False)> Protected m_Identifier8 As String = String.Empty
        <DataMember(Name:="Identifier9", EmitDefaultValue:=False)> Protected m_Identifier9 As String = String.Empty
        <DataMember(Name:="Identifier10", EmitDefaultValue:=False)> Protected m_Identifier10 As String = String.Empty
        ''' <summary>
        ''' Parameter fields follow the same rules as the Identifier fields above. Every method of
        ''' the class handles the two series identically, just in separate blocks.
        ''' </summary>
        <DataMember(Name:="Parameter1", EmitDefaultValue:=False)> Protected m_Parameter1 As String = String.Empty
        <DataMember(Name:="Parameter2", EmitDefaultValue:=False)> Protected m_Parameter2 As String = String.Empty
        <DataMember(Name:="Parameter3", EmitDefaultValue:=False)> Protected m_Parameter3 As String = String.Empty
        <DataMember(Name:="Parameter4", EmitDefaultValue:=False)> Protected m_Parameter4 As String = String.Empty
        <DataMember(Name:="Parameter5", EmitDefaultValue:=False)> Protected m_Parameter5 As String = String.Empty
        <DataMember(Name:="Parameter6", EmitDefaultValue:=False)> Protected m_Parameter6 As String = String.Empty
        <DataMember(Name:="Parameter7", EmitDefaultValue:=False)> Protected m_Parameter7 As String = String.Empty
        <DataMember(Name:="Parameter8", EmitDefaultValue:=False)> Protected m_Parameter8 As String = String.Empty
        <DataMember(Name:="Parameter9", EmitDefaultValue:=False)> Protected m_Parameter9 As String = String.Empty
        ''' <summary>
        ''' This is the twentieth and last field. Adding another means adding a property, a step in
        ''' IsEmpty and a step in all three serialization hooks, since each lists the fields one by
        ''' one.
        ''' </summary>
        <DataMember(Name:="Parameter10", EmitDefaultValue:=False)> Protected m_Parameter10 As String = String.Empty


        ''' <summary>
        ''' Shadows hides the InsObject IsEmpty rather than overriding it, so a call through an
        ''' InsObject-typed variable runs the base version. The result is True only when all twenty
        ''' fields are Nothing or String.Empty; the first field with text ends the scan with False.
        ''' </summary>
        Public Shadows Function IsEmpty() As Boolean
            ' Checks use IsNullOrEmpty, so whitespace counts as content. Identifier1 = " " makes
            ' IsEmpty False, though OnSerializingMethod would drop that same value as blank.
            If (Not String.IsNullOrEmpty(m_Identifier1)) Then Return False
            If (Not String.IsNullOrEmpty(m_Identifier2)) Then Return False
            If (Not String.IsNullOrEmpty(m_Identifier3)) Then Return False
            If (Not String.IsNullOrEmpty(m_Identifier4)) Then Return False
            If (Not String.IsNullOrEmpty(m_Identifier5)) Then Return False
            If (Not String.IsNullOrEmpty(m_Identifier6)) Then Return False
            If (Not String.IsNullOrEmpty(m_Identifier7)) Then Return False
            If (Not String.IsNullOrEmpty(m_Identifier8)) Then Return False
            If (Not String.IsNullOrEmpty(m_Identifier9)) Then Return False
            If (Not String.IsNullOrEmpty(m_Identifier10)) Then Return False

            ' Parameter checks run only once all ten Identifier fields proved empty. The order
            ' does not change the result, only how soon a non-empty object returns.
            If (Not String.IsNullOrEmpty(m_Parameter1)) Then Return False
            If (Not String.IsNullOrEmpty(m_Parameter2)) Then Return False
            If (Not String.IsNullOrEmpty(m_Parameter3)) Then Return False
            If (Not String.IsNullOrEmpty(m_Parameter4)) Then Return False
            If (Not String.IsNullOrEmpty(m_Parameter5)) Then Return False
            If (Not String.IsNullOrEmpty(m_Parameter6)) Then Return False
            If (Not String.IsNullOrEmpty(m_Parameter7)) Then Return False
            If (Not String.IsNullOrEmpty(m_Parameter8)) Then Return False
            If (Not String.IsNullOrEmpty(m_Parameter9)) Then Return False
            If (Not String.IsNullOrEmpty(m_Parameter10)) Then Return False

            ' A new instance reaches this line with every field String.Empty, as does one just
            ' deserialized from data carrying none of the twenty members.
            Return True
        End Function

#Region "Properties"
        Public Property Identifier1() As String
            Get
                Return m_Identifier1
            End Get
            Set(ByVal value As String)
                ' Setters hand the field, the new value, the property name as a string literal and
                ' True to the inherited SetFieldValue. The literal is not checked against the
                ' property name, so a rename leaves it stale unless it is changed too.
                SetFieldValue(m_Identifier1, value, "Identifier1", True)
            End Set
        End Property

        Public Property Identifier2() As String
            Get
                Return m_Identifier2
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Identifier2, value, "Identifier2", True)
            End Set
        End Property

        Public Property Identifier3() As String
            Get
                Return m_Identifier3
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Identifier3, value, "Identifier3", True)
            End Set
        End Property

        Public Property Identifier4() As String
            Get
                Return m_Identifier4
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Identifier4, value, "Identifier4", True)
            End Set
        End Property

        Public Property Identifier5() As String
            Get
                Return m_Identifier5
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Identifier5, value, "Identifier5", True)
            End Set
        End Property

        Public Property Identifier6() As String
            Get
                Return m_Identifier6
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Identifier6, value, "Identifier6", True)
            End Set
        End Property

        Public Property Identifier7() As String
            Get
                Return m_Identifier7
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Identifier7, value, "Identifier7", True)
            End Set
        End Property

        Public Property Identifier8() As String
            Get
                Return m_Identifier8
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Identifier8, value, "Identifier8", True)
            End Set
        End Property

        Public Property Identifier9() As String
            Get
                Return m_Identifier9
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Identifier9, value, "Identifier9", True)
            End Set
        End Property

        Public Property Identifier10() As String
            Get
                Return m_Identifier10
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Identifier10, value, "Identifier10", True)
            End Set
        End Property


        Public Property Parameter1() As String
            Get
                Return m_Parameter1
            End Get
            Set(ByVal value As String)
                ' Parameter setters use the same call; the name passed here matches the DataMember
                ' Name on m_Parameter1.
                SetFieldValue(m_Parameter1, value, "Parameter1", True)
            End Set
        End Property

        Public Property Parameter2() As String
            Get
                Return m_Parameter2
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Parameter2, value, "Parameter2", True)
            End Set
        End Property

        Public Property Parameter3() As String
            Get
                Return m_Parameter3
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Parameter3, value, "Parameter3", True)
            End Set
        End Property

        Public Property Parameter4() As String
            Get
                Return m_Parameter4
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Parameter4, value, "Parameter4", True)
            End Set
        End Property

        Public Property Parameter5() As String
            Get
                Return m_Parameter5
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Parameter5, value, "Parameter5", True)
            End Set
        End Property

        Public Property Parameter6() As String
            Get
                Return m_Parameter6
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Parameter6, value, "Parameter6", True)
            End Set
        End Property

        Public Property Parameter7() As String
            Get
                Return m_Parameter7
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Parameter7, value, "Parameter7", True)
            End Set
        End Property

        Public Property Parameter8() As String
            Get
                Return m_Parameter8
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Parameter8, value, "Parameter8", True)
            End Set
        End Property

        Public Property Parameter9() As String
            Get
                Return m_Parameter9
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Parameter9, value, "Parameter9", True)
            End Set
        End Property

        Public Property Parameter10() As String
            Get
                Return m_Parameter10
            End Get
            Set(ByVal value As String)
                ' This class does no trimming or checking before the call; blank or whitespace
                ' input is only collapsed when the object is serialized.
                SetFieldValue(m_Parameter10, value, "Parameter10", True)
            End Set
        End Property

#End Region

#Region "Serialization Management"
        ' the OnSerializingMethod method
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs just before the serializer reads the fields. Any field that is Nothing, "" or
            ' only whitespace is set to Nothing so it is left out of the output. For example,
            ' m_Identifier1 = "" with m_Identifier2 = "X9" produces only an Identifier2 member.
            If String.IsNullOrWhiteSpace(m_Identifier1) Then
                m_Identifier1 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Identifier2) Then
                m_Identifier2 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Identifier3) Then
                m_Identifier3 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Identifier4) Then
                m_Identifier4 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Identifier5) Then
                m_Identifier5 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Identifier6) Then
                m_Identifier6 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Identifier7) Then
                m_Identifier7 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Identifier8) Then
                m_Identifier8 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Identifier9) Then
                m_Identifier9 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Identifier10) Then
                m_Identifier10 = Nothing
            End If

            ' The Parameter series gets the same blank-to-Nothing step; a Parameter field with
            ' text is left untouched and written as is.
            If String.IsNullOrWhiteSpace(m_Parameter1) Then
                m_Parameter1 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Parameter2) Then
                m_Parameter2 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Parameter3) Then
                m_Parameter3 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Parameter4) Then
                m_Parameter4 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Parameter5) Then
                m_Parameter5 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Parameter6) Then
                m_Parameter6 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Parameter7) Then
                m_Parameter7 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Parameter8) Then
                m_Parameter8 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Parameter9) Then
                m_Parameter9 = Nothing
            End If

            ' From here until OnSerializedMethod runs, blank fields hold Nothing, so anything
            ' reading the properties during serialization sees Nothing instead of "".
            If String.IsNullOrWhiteSpace(m_Parameter10) Then
                m_Parameter10 = Nothing
            End If

        End Sub

        ' the OnSerializedMethod method
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs once the serializer has finished writing and swaps each Nothing back to
            ' String.Empty, so the object leaves serialization with no Nothing fields. Whitespace
            ' is lost: m_Identifier1 = "   " before serializing is "" after. If writing throws,
            ' this hook is not reached and the nulled fields stay Nothing.
            If m_Identifier1 Is Nothing Then
                m_Identifier1 = String.Empty
            End If

            If m_Identifier2 Is Nothing Then
                m_Identifier2 = String.Empty
            End If

            If m_Identifier3 Is Nothing Then
                m_Identifier3 = String.Empty
            End If

            If m_Identifier4 Is Nothing Then
                m_Identifier4 = String.Empty
            End If

            If m_Identifier5 Is Nothing Then
                m_Identifier5 = String.Empty
            End If

            If m_Identifier6 Is Nothing Then
                m_Identifier6 = String.Empty
            End If

            If m_Identifier7 Is Nothing Then
                m_Identifier7 = String.Empty
            End If

            If m_Identifier8 Is Nothing Then
                m_Identifier8 = String.Empty
            End If

            If m_Identifier9 Is Nothing Then
                m_Identifier9 = String.Empty
            End If

            If m_Identifier10 Is Nothing Then
                m_Identifier10 = String.Empty
            End If

            ' Parameter fields are restored the same way. The fields listed here need to match the
            ' ones nulled in OnSerializingMethod, or some would stay Nothing after serialization.
            If m_Parameter1 Is Nothing Then
                m_Parameter1 = String.Empty
            End If

            If m_Parameter2 Is Nothing Then
                m_Parameter2 = String.Empty
            End If

            If m_Parameter3 Is Nothing Then
                m_Parameter3 = String.Empty
            End If

            If m_Parameter4 Is Nothing Then
                m_Parameter4 = String.Empty
            End If

            If m_Parameter5 Is Nothing Then
                m_Parameter5 = String.Empty
            End If

            If m_Parameter6 Is Nothing Then
                m_Parameter6 = String.Empty
            End If

            If m_Parameter7 Is Nothing Then
                m_Parameter7 = String.Empty
            End If

            If m_Parameter8 Is Nothing Then
                m_Parameter8 = String.Empty
            End If

            If m_Parameter9 Is Nothing Then
                m_Parameter9 = String.Empty
            End If

            ' This is the last restore; after it, none of the twenty fields is Nothing.
            If m_Parameter10 Is Nothing Then
                m_Parameter10 = String.Empty
            End If
        End Sub

        ' the OnDeserializedMethod method
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' DataContractSerializer creates the instance without running field initializers. A
            ' member missing from the input, including every blank one omitted when it was
            ' written, therefore leaves its field Nothing. Each is set to String.Empty here so
            ' IsEmpty and the getters behave as they do for a new object.
            If m_Identifier1 Is Nothing Then
                m_Identifier1 = String.Empty
            End If

            If m_Identifier2 Is Nothing Then
                m_Identifier2 = String.Empty
            End If

            If m_Identifier3 Is Nothing Then
                m_Identifier3 = String.Empty
            End If

            If m_Identifier4 Is Nothing Then
                m_Identifier4 = String.Empty
            End If

            If m_Identifier5 Is Nothing Then
                m_Identifier5 = String.Empty
            End If

            If m_Identifier6 Is Nothing Then
                m_Identifier6 = String.Empty
            End If

            If m_Identifier7 Is Nothing Then
                m_Identifier7 = String.Empty
            End If

            If m_Identifier8 Is Nothing Then
                m_Identifier8 = String.Empty
            End If

            If m_Identifier9 Is Nothing Then
                m_Identifier9 = String.Empty
            End If

            If m_Identifier10 Is Nothing Then
                m_Identifier10 = String.Empty
            End If

            ' Parameter fields get the same default. A member present in the input, even with
            ' empty text, is not Nothing and is kept as read.
            If m_Parameter1 Is Nothing Then
                m_Parameter1 = String.Empty
            End If

            If m_Parameter2 Is Nothing Then
                m_Parameter2 = String.Empty
            End If

            If m_Parameter3 Is Nothing Then
                m_Parameter3 = String.Empty
            End If

            If m_Parameter4 Is Nothing Then
                m_Parameter4 = String.Empty
            End If

            If m_Parameter5 Is Nothing Then
                m_Parameter5 = String.Empty
            End If

            If m_Parameter6 Is Nothing Then
                m_Parameter6 = String.Empty
            End If

            If m_Parameter7 Is Nothing Then
                m_Parameter7 = String.Empty
            End If

            If m_Parameter8 Is Nothing Then
                m_Parameter8 = String.Empty
            End If

            If m_Parameter9 Is Nothing Then
                m_Parameter9 = String.Empty
            End If

            ' The body matches OnSerializedMethod step for step: the same null check runs once the
            ' serializer is done with the fields, there after writing and here after reading.
            If m_Parameter10 Is Nothing Then
                m_Parameter10 = String.Empty
            End If
        End Sub


#End Region


    End Class
End Namespace
