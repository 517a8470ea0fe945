' Request payload for GetClientByPolicyID holding one PolicyId; with EmitDefaultValue False, a
' PolicyId of 0 is left out of the XML and reads back as 0.
Imports System.Runtime.Serialization

Namespace VisualTreeService.GetClientByPolicyID

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Public Properties"

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

#End Region 'Public Properties

    End Class

End Namespace
