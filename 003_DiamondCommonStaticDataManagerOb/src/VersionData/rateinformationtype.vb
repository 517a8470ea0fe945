' Represents a lookup row with an integer id and a Boolean flag on top of GenericVersionObject,
' both serialized as data members. The row constructors pass through to the base, and the override
' below reads both type-specific columns.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RateInformationType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="RateInformationTypeId")> _
        Private m_RateInformationTypeId As Integer

        ''' <summary>
        ''' Defaults to False when the object is built with the parameterless constructor and never
        ''' loaded from a row.
        ''' </summary>
        <DataMemberAttribute([Name]:="IsManualRateEntryEnabled")> _
        Private m_IsManualRateEntryEnabled As Boolean

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The flag column is converted implicitly to Boolean, so a bit value of 1 gives True. A
        ''' DBNull in either column throws, and a throw on the flag comes after the id has already
        ''' been set.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.RateInformationTypeId = dr.Item("rateinformationtype_id")
            Me.IsManualRateEntryEnabled = dr.Item("is_manual_rate_entry_enabled")
        End Sub

        Public Property RateInformationTypeId() As Integer
            Get
                Return Me.m_RateInformationTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_RateInformationTypeId = value
            End Set
        End Property

        Public Property IsManualRateEntryEnabled() As Boolean
            Get
                Return Me.m_IsManualRateEntryEnabled
            End Get
            Set(ByVal value As Boolean)
                Me.m_IsManualRateEntryEnabled = value
            End Set
        End Property
    End Class
End Namespace
