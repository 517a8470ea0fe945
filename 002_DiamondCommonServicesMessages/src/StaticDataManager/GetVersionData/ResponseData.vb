' Returns version data in three members: a DataSet under CommonData, a typed VersionData object
' and a TimeStamp. Each is a Protected field behind a pass-through property, so subclasses can set
' the fields directly. All three have EmitDefaultValue False, so a member at its default value is
' left out and reads back as that default.
Imports System.Runtime.Serialization
Imports System.Data

Namespace StaticDataManager.GetVersionData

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
        ''' <summary>Data member that contains the CommonData</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="CommonData", EmitDefaultValue:=False)> Protected m_CommonData As DataSet


        ''' <summary>
        ''' The getter returns the stored DataSet instance, so the caller and the response share it.
        ''' </summary>
        Public Property CommonData() As DataSet
            Get
                Return m_CommonData
            End Get
            Set(ByVal value As DataSet)
                m_CommonData = value
            End Set
        End Property

        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the VersionData</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="VersionData", EmitDefaultValue:=False)> Protected m_VersionData As Diamond.Common.StaticDataManager.VersionData


        ''' <summary>
        ''' When left as Nothing this member is not written, and the receiver gets Nothing.
        ''' </summary>
        Public Property VersionData() As Diamond.Common.StaticDataManager.VersionData
            Get
                Return m_VersionData
            End Get
            Set(ByVal value As Diamond.Common.StaticDataManager.VersionData)
                m_VersionData = value
            End Set
        End Property

        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the TimeStamp</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="TimeStamp", EmitDefaultValue:=False)> Protected m_TimeStamp As DateTime


        ''' <summary>
        ''' A DateTime cannot be Nothing; its default is DateTime.MinValue, which is omitted on
        ''' write. A receiver therefore cannot tell an unset TimeStamp from one set to MinValue.
        ''' </summary>
        Public Property TimeStamp() As DateTime
            Get
                Return m_TimeStamp
            End Get
            Set(ByVal value As DateTime)
                m_TimeStamp = value
            End Set
        End Property

    End Class

End Namespace
