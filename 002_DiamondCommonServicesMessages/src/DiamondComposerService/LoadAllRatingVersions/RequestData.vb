' Holds the filter a caller sends to load rating versions: customer, company, state, line of
' business, target product type version, disposition and revision number. The constructor presets
' the target version and disposition ids to -1. Those two members are always written to the
' message, while the others are dropped whenever they are 0.
Imports System.Runtime.Serialization

Namespace DiamondComposerService.LoadAllRatingVersions
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Short
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> Private m_StateId As Integer
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> Private m_LobId As Integer
        ''' <summary>
        ''' EmitDefaultValue True here and on DispositionId puts the value in the message even when
        ''' it is 0. A receiver therefore gets the sender's actual value instead of falling back to
        ''' 0 for a missing member.
        ''' </summary>
        <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=True)> Private m_TargetProductTypeVersionId As Integer
        <DataMember(Name:="DispositionId", EmitDefaultValue:=True)> Private m_DispositionId As Short
        <DataMember(Name:="RevisionNumber", EmitDefaultValue:=False)> Private m_RevisionNumber As Integer

        ''' <summary>
        ''' A sender that builds the object through this constructor transmits -1 for target version
        ''' and disposition unless it sets them. For the other members, 0 means not sent.
        ''' </summary>
        Public Sub New()
            m_TargetProductTypeVersionId = -1
            m_DispositionId = -1
        End Sub

        Public Property CustomerId As Short
            Get
                Return m_CustomerId
            End Get
            Set(ByVal value As Short)
                m_CustomerId = value
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

        Public Property TargetProductTypeVersionId As Integer
            Get
                Return m_TargetProductTypeVersionId
            End Get
            Set(ByVal value As Integer)
                m_TargetProductTypeVersionId = value
            End Set
        End Property

        Public Property DispositionId As Short
            Get
                Return m_DispositionId
            End Get
            Set(ByVal value As Short)
                m_DispositionId = value
            End Set
        End Property

        Public Property RevisionNumber As Integer
            Get
                Return m_RevisionNumber
            End Get
            Set(ByVal value As Integer)
                m_RevisionNumber = value
            End Set
        End Property
    End Class
End Namespace
