' Represents one medical provider type lookup row. It holds an integer id, Dscr (a copy of the
' inherited Description), and two colour strings, Backcolor and Forecolor. The row constructors
' pass the row to the base, and the load override then reads the id and colours and copies
' Description into Dscr.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization


Namespace SystemData
    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MedicalProviderType
        Inherits GenericDescriptionSystemObject

        <DataMemberAttribute(Name:="MedicalProviderTypeId")> _
        Private m_MedicalProviderTypeId As Integer


        <DataMemberAttribute(Name:="dscr")> _
        Private m_Dscr As String

        ''' <summary>
        ''' Holds the column's text form as read; nothing in this class parses or checks it as a
        ''' colour.
        ''' </summary>
        <DataMemberAttribute(Name:="Backcolor")> _
        Private m_Backcolor As String

        <DataMemberAttribute(Name:="Forecolor")> _
        Private m_Forecolor As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The colour columns use ToString, so DBNull gives an empty string rather than an
        ''' exception. The id still throws InvalidCastException on DBNull, and Dscr takes the base
        ''' description.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' Read first, so a DBNull id throws before either colour is assigned.
            MedicalProviderTypeId = CType(dr("medicalprovidertype_id"), Integer)
            Backcolor = CType(dr("backcolor").ToString, String)
            Forecolor = CType(dr("forecolor").ToString, String)
            ' Dscr holds a one-time copy taken at the end of this load; nothing in this class
            ' updates it when Description changes.
            Dscr = Description

        End Sub

        Public Property MedicalProviderTypeId() As Integer
            Get
                Return m_MedicalProviderTypeId
            End Get
            Set(ByVal value As Integer)
                m_MedicalProviderTypeId = value
            End Set
        End Property

        Public Property Dscr() As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal value As String)
                m_Dscr = value
            End Set
        End Property

        Public Property Backcolor() As String
            Get
                Return m_Backcolor
            End Get
            Set(ByVal value As String)
                m_Backcolor = value
            End Set
        End Property
        Public Property Forecolor() As String
            Get
                Return m_Forecolor
            End Get
            Set(ByVal value As String)
                m_Forecolor = value
            End Set
        End Property

    End Class
End Namespace
