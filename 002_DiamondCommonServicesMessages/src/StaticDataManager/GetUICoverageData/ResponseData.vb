' Returns UI coverage data as a DataSet under CommonData and as a typed UICoverageData object,
' each a private field behind a pass-through property. EmitDefaultValue False on both means a
' Nothing member is omitted and arrives as Nothing. The fields are Private here, so subclasses can
' reach them only through the properties.
Imports System.Runtime.Serialization
Imports System.Data

Namespace StaticDataManager.GetUICoverageData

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
        <DataMember(Name:="CommonData", EmitDefaultValue:=False)> Private m_CommonData As DataSet


        ''' <summary>
        ''' The getter returns the held DataSet instance itself; changes to it change the response.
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
        ''' <summary>Data member that contains the UICoverageData</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="UICoverageData", EmitDefaultValue:=False)> Private m_UICoverageData As Diamond.Common.StaticDataManager.UICoverageData


        ''' <summary>
        ''' A Nothing value is allowed and simply does not appear in the serialized reply.
        ''' </summary>
        Public Property UICoverageData() As Diamond.Common.StaticDataManager.UICoverageData
            Get
                Return m_UICoverageData
            End Get
            Set(ByVal value As Diamond.Common.StaticDataManager.UICoverageData)
                m_UICoverageData = value
            End Set
        End Property

    End Class

End Namespace
