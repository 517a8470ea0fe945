' Represents a company-LOB pairing as a ComponentBase, holding its id, company id, LOB id, two
' next-number counters and a check-in number. The class is Partial. It overrides the base
' ComponentId and CheckInNum so they read and write fields declared here. The copy constructor
' fills a new instance from an existing one through Fill.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.PropertyHelper

Namespace Composer.Objects
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class CustomerCompanyLOB
        Inherits ComponentBase

        Public Sub New()
        End Sub

        Public Sub New(ByVal customerCompanyLOB As CustomerCompanyLOB)
            ' Builds the new instance from the given one through Fill, passing False as its second
            ' argument. The parameterless constructor above does no initialization at all.
            Fill(customerCompanyLOB, False)
        End Sub

        <DataField("companylob_id")>
        <DataMember(EmitDefaultValue:=False, Name:="CompanyLobId")>
        Protected m_CompanyLobId As Integer

        <DataField("company_id")>
        <DataMember(EmitDefaultValue:=False, Name:="CompanyId")>
        Protected m_CompanyId As Integer

        <DataField("lob_id")>
        <DataMember(EmitDefaultValue:=False, Name:="LobId")>
        Protected m_LobId As Integer

        ''' <summary>
        ''' NextNum and NextQuoteNum are only stored here; nothing in this class increments them or
        ''' keeps them in step with each other.
        ''' </summary>
        <DataField("nextnum")>
        <DataMember(EmitDefaultValue:=False, Name:="NextNum")>
        Protected m_NextNum As Integer

        <DataField("nextquotenum")>
        <DataMember(EmitDefaultValue:=False, Name:="NextQuoteNum")>
        Protected m_NextQuoteNum As Integer

        <DataField("checkin_num")>
        <DataMember(EmitDefaultValue:=False, Name:="CheckinNum")>
        Protected m_CheckinNum As Integer

        Public Property CompanyLobId As Integer
            Get
                Return m_CompanyLobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyLobId, value, "CompanyLobId", True)
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LobId, value, "LobId", True)
            End Set
        End Property

        Public Property NextNum As Integer
            Get
                Return m_NextNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NextNum, value, "NextNum", True)
            End Set
        End Property

        Public Property NextQuoteNum As Integer
            Get
                Return m_NextQuoteNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NextQuoteNum, value, "NextQuoteNum", True)
            End Set
        End Property

        Public Overrides Property ComponentId As Integer
            Get
                ' ComponentId is a second view of m_CompanyLobId, and its setter reports the name
                ' CompanyLobId. For example, setting ComponentId = 12 makes CompanyLobId return
                ' 12, and the reverse also holds.
                Return m_CompanyLobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyLobId, value, "CompanyLobId", True)
            End Set
        End Property

        Public Overrides Property CheckInNum As Integer
            Get
                ' CheckInNum is the only property backed by m_CheckinNum; its setter reports the
                ' name CheckinNum.
                Return m_CheckinNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_CheckinNum, value, "CheckinNum", True)
            End Set
        End Property

        Public Overrides Function ToString() As String
            ' For example, CustomerId 1, CompanyLobId 7, CompanyId 2 and LobId 3 give
            ' "CustomerId(1), CompanyLOBId(7), CompanyId(2), LobId(3)".
            Return String.Format("CustomerId({0}), CompanyLOBId({1}), CompanyId({2}), LobId({3})", Me.CustomerId, Me.CompanyLobId, Me.CompanyId, Me.LobId)
        End Function
    End Class
    
End Namespace
