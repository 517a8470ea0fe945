Imports System.Runtime.Serialization

Namespace StaticDataManager.GetContactManagementData

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' DO NOT MODIFY.  This code is auto-generated.  If modifications/extensions
    ''' are required, add code to subclasses.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the Data</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="Data", EmitDefaultValue:=False)> Protected m_Data As Diamond.Common.StaticDataManager.ContactManagementData


        ''' <summary>
        ''' The field is Protected so subclasses can reach it, but the wire name comes from the
        ''' DataMember Name, not the field. Nothing is omitted and arrives as Nothing.
        ''' </summary>
        Public Property Data() As Diamond.Common.StaticDataManager.ContactManagementData
            Get
                Return m_Data
            End Get
            Set(ByVal value As Diamond.Common.StaticDataManager.ContactManagementData)
                m_Data = value
            End Set
        End Property

    End Class

End Namespace
