<%@ Control Language="VB" ClassName="ClientInfo" %>
<div id="client">Client</div>
