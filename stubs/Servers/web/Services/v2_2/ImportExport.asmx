<%@ WebService Class="StubServers.SpiraImportExportService, StubServers" %>
