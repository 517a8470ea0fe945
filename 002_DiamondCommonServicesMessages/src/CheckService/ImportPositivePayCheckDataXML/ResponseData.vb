' Returns a text summary of a positive-pay import, treating a blank summary as absent on the wire
' and as String.Empty in memory.
Imports System.Runtime.Serialization
Namespace CheckService.ImportPositivePayCheckDataXML

    <DataContract> Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Summary", EmitDefaultValue:=False)> Private m_Summary As String

        Public Sub New()

            MyBase.New()

            m_Summary = String.Empty

        End Sub

        Public Property Summary() As String
            Get
                Return m_Summary
            End Get
            Set(ByVal Value As String)
                m_Summary = Value
            End Set
        End Property

#Region "      Declarations "


#End Region

#Region "      Methods "

        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: a summary of "   " is set to Nothing, so it is not written, and the caller
            ' sees String.Empty after reading.
            If String.IsNullOrWhiteSpace(m_Summary) Then m_Summary = Nothing
        End Sub

        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Summary Is Nothing Then m_Summary = String.Empty
        End Sub

        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Needed because deserialization does not run the constructor that sets String.Empty.
            If m_Summary Is Nothing Then m_Summary = String.Empty
        End Sub

#End Region

    End Class

End Namespace
