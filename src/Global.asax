<%@ Application Inherits="MELTARA.Global" %>
