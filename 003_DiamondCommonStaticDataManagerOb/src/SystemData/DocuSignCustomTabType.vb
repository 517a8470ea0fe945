' Reference-data type holding a DocuSign custom tab type id, typed as Byte, next to the
' description kept by GenericDescriptionSystemObject.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    Public Class DocuSignCustomTabType
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"
        <DataMember(Name:="DocuSignCustomTabTypeId")>
        Private m_DocuSignCustomTabTypeId As Byte
#End Region

#Region "Public Properties"
        Public Property DocuSignCustomTabTypeId() As Byte
            Get
                Return m_DocuSignCustomTabTypeId
            End Get
            Set(ByVal Value As Byte)
                m_DocuSignCustomTabTypeId = Value
            End Set
        End Property
#End Region

#Region "Constructor"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Because of the implicit conversion to Byte, an id above 255 or below 0 raises an
        ''' OverflowException and a null raises an InvalidCastException. An id of 7 simply loads as
        ''' 7.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            DocuSignCustomTabTypeId = dr("docusigncustomtabtype_id")
        End Sub
    End Class
End Namespace
