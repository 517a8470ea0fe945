Imports System.Runtime.Serialization

Namespace ClaimsService.LoadSubExposureList

    ''' <summary>
    ''' Only fields marked DataMember are serialized, under the names given, so the public
    ''' properties can be renamed without changing the message.
    ''' </summary>
    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Zero ids are left out of the message and arrive as zero, so zero means not given.
        ''' </summary>
        <DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer


        ''' <summary>
        ''' Like the control id, a zero exposure id is skipped when sent and cannot be told apart
        ''' from one never sent.
        ''' </summary>
        <DataMemberAttribute(Name:="ClaimExposureId", EmitDefaultValue:=False)> _
        Private m_ClaimExposureId As Integer

        Public Sub New()
        End Sub

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                ' No range check is made, so any integer, including a negative one, is stored as
                ' given.
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimExposureId() As Integer
            Get
                Return m_ClaimExposureId
            End Get
            Set(ByVal value As Integer)
                m_ClaimExposureId = value
            End Set
        End Property

    End Class

End Namespace
