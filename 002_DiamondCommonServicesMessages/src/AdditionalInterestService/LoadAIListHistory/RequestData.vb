' Defines the request data for LoadAIListHistory, which carries only an agency id; an id of 0 is
' omitted from the serialized form and reads back as 0.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdditionalInterestService.LoadAIListHistory

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Instance Variables"
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer
#End Region 'Instance Variables

#Region "Property Interfaces"
        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(value As Integer)
                Me.m_AgencyId = value
            End Set
        End Property
#End Region 'Property Interfaces

    End Class

End Namespace
