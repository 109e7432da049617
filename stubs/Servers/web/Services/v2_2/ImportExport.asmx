<%@ WebService Class="StubServers.SpiraImportExportService, StubServers" %>
<%-- Stand-in for the SpiraTest server's ImportExport v2.2 endpoint; the class is in stubs/Servers. --%>
