' Maps one mismatch lookup row, made of an id, an alert type, a description and a message, to a
' serializable object. All four setters are Protected, so outside code reads the values while only
' the loader, subclasses or deserialization fill them.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TransUnionMisMatchLookup
        Inherits GenericDescriptionSystemObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            TransUnionMisMatchLookupId = CInt(dr("transunionmismatchlookup_id"))
            ' ToString turns DBNull into an empty string, so the three text columns load as empty
            ' when missing, while CInt on the id throws instead.
            MisMatchAlertType = dr("mismatchalerttype").ToString()
            Dscr = dr("dscr").ToString()
            Message = dr("message").ToString()
        End Sub

        <DataMember(Name:="TransUnionMisMatchLookupId")> Private m_TransUnionMisMatchLookupId As Integer
        ''' <summary>
        ''' The getter is public and the setter Protected; the data member on the field is what lets
        ''' a deserialized copy restore the id without the setter.
        ''' </summary>
        Public Overloads Property TransUnionMisMatchLookupId() As Integer
            Get
                Return m_TransUnionMisMatchLookupId
            End Get
            Protected Set(ByVal value As Integer)
                m_TransUnionMisMatchLookupId = value
            End Set
        End Property

        <DataMember(Name:="MisMatchAlertType")> Private m_MisMatchAlertType As String
        Public Property MisMatchAlertType() As String
            Get
                Return m_MisMatchAlertType
            End Get
            Protected Set(ByVal value As String)
                m_MisMatchAlertType = value
            End Set
        End Property

        <DataMember(Name:="Dscr")> Private m_Dscr As String
        Public Property Dscr() As String
            Get
                Return m_Dscr
            End Get
            Protected Set(ByVal value As String)
                m_Dscr = value
            End Set
        End Property

        <DataMember(Name:="Message")> Private m_Message As String
        ''' <summary>
        ''' Message comes from its own column and is kept apart from the inherited description text.
        ''' </summary>
        Public Property Message() As String
            Get
                Return m_Message
            End Get
            Protected Set(ByVal value As String)
                m_Message = value
            End Set
        End Property

    End Class
End Namespace
