Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record for a distance band: a byte-sized id plus a code.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DistanceBandType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Generic Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	1/19/2008      Created
        ''' </history>
        ''' 
        Public Sub New()
            ' Deserialization does not call this constructor; Code stays Nothing and the id 0
            ' until loaded or set.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor with datarow view
        ''' </summary>
        ''' <param name="drv">DataRowView</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	1/19/2008      Created
        ''' </history>
        ''' 
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Constructor with datarow from a datatable
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	1/19/2008      Created
        ''' </history>
        ''' 
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Loads the datarow into the object
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	1/19/2008      Created
        ''' </history>
        ''' 
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Converted to Byte, so ids must lie in 0 to 255. A value of 256 throws
            ' OverflowException, and DBNull throws InvalidCastException.
            Me.DistanceBandTypeId = CType(dr("distancebandtype_id"), Byte)
            ' CType on a null code throws InvalidCastException. Unlike dr("code").ToString() in
            ' sibling records, it does not give an empty string.
            Me.Code = CType(dr("code"), String)
        End Sub


#Region " Properties "

        ''' <summary>
        ''' Serialized as a byte, so a value above 255 sent by a peer fails to deserialize.
        ''' </summary>
        <DataMember(Name:="DistanceBandTypeId")> _
        Private m_DistanceBandTypeId As Byte
        <DataMember(Name:="Code")> _
        Private m_Code As String

#End Region

#Region " Public Properties "
        Public Property DistanceBandTypeId() As Byte
            Get
                Return m_DistanceBandTypeId
            End Get
            Set(ByVal Value As Byte)
                m_DistanceBandTypeId = Value
            End Set
        End Property
        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal Value As String)
                m_Code = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
