' Extends ServiceProcessJob with renewal settings: day counts before and after, a bill method id,
' a renewal processing type, a renewals id and a collection of GetCSLA lookup items. Each setter
' goes through the inherited SetFieldValue, and the collection setter passes False as the last
' argument where the integer setters pass True. The KnownType attribute lets the serializer accept
' GetCSLA elements in Items.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Lookup
Imports Diamond.Common.Objects.Validation

Namespace Objects.ScheduleRunner

    <Serializable()> _
    <DataContract(Name:="RenewalJob", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <KnownType(GetType(Global.Diamond.Common.Objects.Lookup.GetCSLA))> _
    Partial Public Class RenewalJob
        Inherits ServiceProcessJob

        ''' <summary>
        ''' Every integer member omits a zero value from the payload, and a missing member reads
        ''' back as zero, so a zero and an unset value look the same after a round trip.
        ''' </summary>
        <DataMember(Name:="DaysBefore", EmitDefaultValue:=False)> _
        Private m_DaysBefore As Integer

        <DataMember(Name:="DaysAfter", EmitDefaultValue:=False)> _
        Private m_DaysAfter As Integer

        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> _
        Private m_BillMethodId As Integer

        <DataMember(Name:="ProcessRenewalsType", EmitDefaultValue:=False)> _
        Private m_ProcessRenewalsType As Integer

        <DataMember(Name:="RenewalsId", EmitDefaultValue:=False)> _
        Private m_RenewalsId As Integer
        <DataMember(Name:="Items", EmitDefaultValue:=False)>
        Private m_Items As InsCollection(Of Global.Diamond.Common.Objects.Lookup.GetCSLA)

        ''' <summary>
        ''' Only construction with New creates the empty Items collection. The serializers do not
        ''' call this constructor, so a loaded object's Items holds whatever the payload supplied,
        ''' or Nothing when it was omitted.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_Items = New InsCollection(Of Global.Diamond.Common.Objects.Lookup.GetCSLA)
        End Sub

        Public Property DaysBefore() As Integer
            Get
                Return m_DaysBefore
            End Get
            Set
                SetFieldValue(Of Integer)(m_DaysBefore, value, "DaysBefore", True)
            End Set
        End Property

        Public Property DaysAfter() As Integer
            Get
                Return m_DaysAfter
            End Get
            Set
                SetFieldValue(Of Integer)(m_DaysAfter, value, "DaysAfter", True)
            End Set
        End Property

        Public Property BillMethodId() As Integer
            Get
                Return m_BillMethodId
            End Get
            Set
                SetFieldValue(Of Integer)(m_BillMethodId, value, "BillMethodId", True)
            End Set
        End Property

        Public Property ProcessRenewalsType() As Integer
            Get
                Return m_ProcessRenewalsType
            End Get
            Set
                SetFieldValue(Of Integer)(m_ProcessRenewalsType, value, "ProcessRenewalsType", True)
            End Set
        End Property

        Public Property RenewalsId() As Integer
            Get
                Return m_RenewalsId
            End Get
            Set
                SetFieldValue(Of Integer)(m_RenewalsId, value, "RenewalsId", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the CheckInfoArray getter in CheckDetail, this getter does not create a
        ''' collection on demand, and the setter accepts Nothing.
        ''' </summary>
        Public Property Items() As InsCollection(Of Global.Diamond.Common.Objects.Lookup.GetCSLA)
            Get
                Return m_Items
            End Get
            Set
                SetFieldValue(Of InsCollection(Of Global.Diamond.Common.Objects.Lookup.GetCSLA))(m_Items, value, "Items", False)
            End Set
        End Property

    End Class

End Namespace
