' Carries the input of a renewal-processing call as a data contract. It holds a preprocess-only
' flag, a start and end date, a first-time flag and two integer ids. Each member is serialized
' from its private field under the given name with EmitDefaultValue False, so False, 0 and default
' values are dropped from the message and read back as those same defaults.
Namespace RenewalService.ProcessRenewals

    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()

        End Sub

#Region " Properties "

        ''' <summary>
        ''' Because False is not emitted, a receiver cannot tell an unset flag from one set to
        ''' False; both arrive as False.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PreProcessOnly", EmitDefaultValue:=False)> _
        Private m_PreProcessOnly As Boolean
        Public Property PreProcessOnly() As Boolean
            Get
                Return m_PreProcessOnly
            End Get
            Set(ByVal value As Boolean)
                m_PreProcessOnly = value
            End Set
        End Property

        ''' <summary>
        ''' When StartDate or EndDate holds its type's default value, it is left out of the message
        ''' rather than sent.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
        Private m_StartDate As Objects.InsDateTime
        Public Property StartDate() As Objects.InsDateTime
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As Objects.InsDateTime)
                m_StartDate = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Private m_EndDate As Objects.InsDateTime
        Public Property EndDate() As Objects.InsDateTime
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As Objects.InsDateTime)
                m_EndDate = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="FirstTime", EmitDefaultValue:=False)> _
        Private m_FirstTime As Boolean
        Public Property FirstTime() As Boolean
            Get
                Return m_FirstTime
            End Get
            Set(ByVal value As Boolean)
                m_FirstTime = value
            End Set
        End Property

        ''' <summary>
        ''' An id of 0 is not sent, so AutomaticRenewalOptionsId = 0 and an id never set both arrive
        ''' as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="AutomaticRenewalOptionsId", EmitDefaultValue:=False)> _
        Private m_AutomaticRenewalOptionsId As Integer
        Public Property AutomaticRenewalOptionsId() As Integer
            Get
                Return m_AutomaticRenewalOptionsId
            End Get
            Set(ByVal value As Integer)
                m_AutomaticRenewalOptionsId = value
            End Set
        End Property

        ''' <summary>
        ''' BillMethodId follows the same rule: only a nonzero value appears in the serialized
        ''' request.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> _
        Private m_BillMethodId As Integer
        Public Property BillMethodId() As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(ByVal value As Integer)
                m_BillMethodId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
