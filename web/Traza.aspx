<%@ Page Inherits="Traza" %>
