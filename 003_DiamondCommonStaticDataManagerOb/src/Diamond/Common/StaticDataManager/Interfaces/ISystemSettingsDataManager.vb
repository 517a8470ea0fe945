' Declares the ISystemSettingsDataManager web service binding, with the same five web methods as
' the system contract, including TestFunction1; the DataSet passed to ValidateHashes is ByRef, so
' implementations may hand back a different instance.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Web.Services


Namespace Global.Diamond.Common.StaticDataManager.Interfaces
    <WebServiceBinding(Name:="ISystemSettingsDataManager", Namespace:="http://www.vendor.example/diamond/SystemSettingsDataManager")> _
    Public Interface ISystemSettingsDataManager

        <WebMethod()> Sub ValidateHashes(ByRef dataUpdates As DataSet)

        <WebMethod()> Function GetData() As DataSet

        <WebMethod()> Sub ClearDataAsRoot()

        <WebMethod()> Sub ClearData(rootClearer As Boolean)

        <WebMethod()> Function TestFunction1() As String

    End Interface
End Namespace
