' Returns system settings as a DataSet under StaticData, as a typed SystemSettingsData object, or
' as both, each through a pass-through property. Because both members have EmitDefaultValue False,
' any member still Nothing is omitted from the message and comes back as Nothing. Code reading
' this reply should test each member before use.
Imports System.Runtime.Serialization
Imports System.Data

Namespace StaticDataManager.GetSystemSettingsData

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
        ''' <summary>Data member that contains the StaticData</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="StaticData", EmitDefaultValue:=False)> Private m_StaticData As DataSet


        ''' <summary>
        ''' The property hands back the stored DataSet reference, so tables changed through it are
        ''' part of the reply.
        ''' </summary>
        Public Property StaticData() As DataSet
            Get
                Return m_StaticData
            End Get
            Set(ByVal value As DataSet)
                m_StaticData = value
            End Set
        End Property

        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the SystemSettingsData</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="SystemSettingsData", EmitDefaultValue:=False)> Protected m_SystemSettingsData As Diamond.Common.StaticDataManager.SystemSettingsData


        ''' <summary>
        ''' The field behind this property is Protected, so subclasses can set it without this
        ''' setter.
        ''' </summary>
        Public Property SystemSettingsData() As Diamond.Common.StaticDataManager.SystemSettingsData
            Get
                Return m_SystemSettingsData
            End Get
            Set(ByVal value As Diamond.Common.StaticDataManager.SystemSettingsData)
                m_SystemSettingsData = value
            End Set
        End Property

    End Class

End Namespace
