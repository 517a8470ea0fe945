' Holds a single free-text Miscellaneous string that defaults to String.Empty and is set through
' the inherited SetFieldValue. Before writing, a blank value is set to Nothing so
' EmitDefaultValue:=False omits it. After writing and after reading, Nothing is turned back into
' String.Empty.
Imports Ralrolor.RuleEngine.Common
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.MVR
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MiscellaneousAndStateSpecificInfo
        Inherits InsObject

#Region " Class Member Declarations "

        <DataMember(Name:="Miscellaneous", Emitdefaultvalue:=False)> Private m_Miscellaneous As String = String.Empty

#End Region 'Class Member Declarations


#Region " Public Properties "

        '''<summary>Gets or sets the value for Miscellaneous</summary>
        Public Property Miscellaneous() As String
            Get
                Return m_Miscellaneous
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Miscellaneous, value, "Miscellaneous", True)
            End Set
        End Property
#End Region

#Region " Custom Serialization "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' With a blank value, this class contributes no members to the serialized output.
            If String.IsNullOrWhiteSpace(m_Miscellaneous) Then
                m_Miscellaneous = Nothing
            End If

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Miscellaneous Is Nothing Then
                m_Miscellaneous = String.Empty
            End If

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Input with no Miscellaneous element leaves the field Nothing until this check sets
            ' it to String.Empty.
            If m_Miscellaneous Is Nothing Then
                m_Miscellaneous = String.Empty
            End If

        End Sub
#End Region

    End Class
End Namespace
