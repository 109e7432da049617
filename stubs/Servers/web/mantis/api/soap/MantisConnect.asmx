<%@ WebService Class="StubServers.MantisConnectService, StubServers" %>
<%-- Stand-in for the Mantis server's SOAP endpoint, served as mantisconnect.php (web.config); the class is in stubs/Servers. --%>
