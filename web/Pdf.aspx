<%@ Page Inherits="Pdf" %>
