' Carries the inputs for a loss date change: a claim control id, a SaveAttempt value, the new loss
' date and a flag saying whether a time of day was given. Each field is serialized directly and
' left out of the message when it holds its type's default.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims

Namespace ClaimsService.ChangeLossDate
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Local Fields"

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="Attempt", EmitDefaultValue:=False)> _
        Private m_Attempt As SaveAttempt

        ''' <summary>
        ''' With EmitDefaultValue False, an unset DateTime (DateTime.MinValue) is not sent, so the
        ''' receiver reads MinValue as well.
        ''' </summary>
        <DataMember(Name:="NewLossDate", EmitDefaultValue:=False)> _
        Private m_NewLossDate As DateTime

        ''' <summary>
        ''' False is omitted on the wire and the receiver's field also defaults to False, so an
        ''' explicit False and a missing element look the same.
        ''' </summary>
        <DataMember(Name:="LossTimeGiven", EmitDefaultValue:=False)> _
        Private m_LossTimeGiven As Boolean

#End Region

#Region "Properties"

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property Attempt As SaveAttempt
            Get
                Return m_Attempt
            End Get
            Set(ByVal value As SaveAttempt)
                m_Attempt = value
            End Set
        End Property

        Public Property NewLossDate As DateTime
            Get
                Return m_NewLossDate
            End Get
            Set(ByVal value As DateTime)
                m_NewLossDate = value
            End Set
        End Property

        Public Property LossTimeGiven As Boolean
            Get
                Return m_LossTimeGiven
            End Get
            Set(ByVal value As Boolean)
                m_LossTimeGiven = value
            End Set
        End Property

#End Region

    End Class
End Namespace
