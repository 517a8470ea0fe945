' Sends a file name to ProcessMedicareClaimFileResults. The constructor and the hooks keep
' FileName as String.Empty rather than Nothing in memory, while a blank name is left out of the
' message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ProcessMedicareClaimFileResults
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase
#Region "Constructors"
        Public Sub New()
            ' Covers only instances built in code; a deserialized instance skips the constructor
            ' and relies on OnDeserializedMethod instead.
            m_FileName = String.Empty
        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="FileName", EmitDefaultValue:=False)> Dim m_FileName As String
        Public Property FileName() As String
            Get
                Return m_FileName
            End Get
            Set(ByVal Value As String)
                m_FileName = Value
            End Set
        End Property
#End Region

#Region "Hooks"
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A whitespace-only name such as " " becomes Nothing so the member is omitted;
            ' OnSerializedMethod then restores String.Empty, not the original spaces.
            If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_FileName Is Nothing Then m_FileName = String.Empty
        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_FileName Is Nothing Then m_FileName = String.Empty
        End Sub
#End Region

    End Class
End Namespace
