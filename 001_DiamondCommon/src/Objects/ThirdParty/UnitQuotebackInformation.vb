' Holds a unit number with classification, quoteback and filler strings as a serializable data
' contract. Property setters send changes through SetFieldValue, not straight to the fields. Three
' serialization callbacks cooperate: before writing, blank strings are turned into Nothing so they
' are left out of the output. After writing or reading, Nothing is turned back into String.Empty,
' so callers see empty strings rather than Nothing.
Imports System.Runtime.Serialization


Namespace Objects.ThirdParty


    ''' <summary>
    ''' This class identifies a unit and quotebacks.
    ''' </summary>
    <Serializable()>
    <DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class UnitQuotebackInformation
        Inherits InsObject

        ''' <summary>
        ''' With EmitDefaultValue False, a unit number of 0 is not written, and it reads back as 0.
        ''' </summary>
        <DataMemberAttribute(Name:="UnitNumber", EmitDefaultValue:=False)> _
        Private m_UnitNumber As Integer

        <DataMemberAttribute(Name:="Classification", EmitDefaultValue:=False)> _
        Private m_Classification As String = String.Empty

        <DataMemberAttribute(Name:="Quoteback", EmitDefaultValue:=False)> _
        Private m_Quoteback As String = String.Empty

        <DataMemberAttribute(Name:="Filler", EmitDefaultValue:=False)> _
        Private m_Filler As String = String.Empty

        Public Property UnitNumber As Integer
            Get
                Return m_UnitNumber
            End Get
            Set(value As Integer)
                ' Every setter passes the field, its property name and True to SetFieldValue, so
                ' all four properties change in the same way.
                SetFieldValue(Of Integer)(m_UnitNumber, value, NameOf(UnitNumber), True)
            End Set
        End Property

        Public Property Classification As String
            Get
                Return m_Classification
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Classification, value, NameOf(Classification), True)
            End Set
        End Property

        Public Property Quoteback As String
            Get
                Return m_Quoteback
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Quoteback, value, NameOf(Quoteback), True)
            End Set
        End Property

        Public Property Filler As String
            Get
                Return m_Filler
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Filler, value, NameOf(Filler), True)
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Only Nothing counts as a string default for EmitDefaultValue, so an empty or blank
            ' value is nulled here to be left out. A value such as "  " therefore comes back as
            ' String.Empty, not the original spaces.
            If String.IsNullOrWhiteSpace(m_Classification) Then m_Classification = Nothing
            If String.IsNullOrWhiteSpace(m_Quoteback) Then m_Quoteback = Nothing
            If String.IsNullOrWhiteSpace(m_Filler) Then m_Filler = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This restores the empty strings nulled before writing, so the live object is
            ' unchanged by being serialized.
            If m_Classification Is Nothing Then m_Classification = String.Empty
            If m_Quoteback Is Nothing Then m_Quoteback = String.Empty
            If m_Filler Is Nothing Then m_Filler = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A data contract serializer does not run field initializers, so a member absent from
            ' the input would stay Nothing without this step.
            If m_Classification Is Nothing Then m_Classification = String.Empty
            If m_Quoteback Is Nothing Then m_Quoteback = String.Empty
            If m_Filler Is Nothing Then m_Filler = String.Empty
        End Sub

    End Class
End Namespace
