<%@ WebService Class="StubServers.MantisConnectService, StubServers" %>
