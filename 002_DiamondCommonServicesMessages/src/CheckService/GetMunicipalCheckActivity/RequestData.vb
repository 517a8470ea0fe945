' Requests municipal check activity filtered by a tax code and a year range. TaxCode is held as
' String.Empty in memory and made Nothing before writing when blank, so it is left out of the
' message. It is set back to String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace CheckService.GetMunicipalCheckActivity

    <DataContract> Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="TaxCode", EmitDefaultValue:=False)> Private m_TaxCode As String
        ''' <summary>
        ''' A year of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="FromYear", EmitDefaultValue:=False)> Private m_FromYear As Integer
        <DataMember(Name:="ToYear", EmitDefaultValue:=False)> Private m_ToYear As Integer

        Public Sub New()

            MyBase.New()

            ' Deserialization skips this constructor, so OnDeserializedMethod supplies the same
            ' default.
            m_TaxCode = String.Empty

        End Sub
        Public Property TaxCode() As String
            Get
                Return m_TaxCode
            End Get
            Set(ByVal Value As String)
                ' Unlike the year setters, this one assigns through SetFieldValue, passing the
                ' field, its name and True.
                SetFieldValue(m_TaxCode, Value, "TaxCode", True)
            End Set
        End Property
        Public Property FromYear() As Integer
            Get
                Return m_FromYear
            End Get
            Set(ByVal Value As Integer)
                m_FromYear = Value
            End Set
        End Property
        Public Property ToYear() As Integer
            Get
                Return m_ToYear
            End Get
            Set(ByVal Value As Integer)
                m_ToYear = Value
            End Set
        End Property
#Region "      Declarations "


#End Region

#Region "      Methods "

        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: a TaxCode of "" or "  " becomes Nothing here, so it is omitted from the
            ' message.
            If String.IsNullOrWhiteSpace(m_TaxCode) Then m_TaxCode = Nothing
        End Sub

        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_TaxCode Is Nothing Then m_TaxCode = String.Empty
        End Sub

        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_TaxCode Is Nothing Then m_TaxCode = String.Empty
        End Sub
#End Region

    End Class

End Namespace
