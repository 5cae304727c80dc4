<?xml version="1.0" encoding="utf-8"?>
<!-- Shows what the DTE service returns for a document as an HTML table, one row per entry: the tracking
     (Tracking, one EstadoTrack per event) and the commercial answers (RespuestasComerciales). -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="utf-8" />
  <xsl:template match="/*">
    <h2><xsl:value-of select="name()" /></h2>
    <table>
      <tr><xsl:for-each select="*[1]/*"><th><xsl:value-of select="name()" /></th></xsl:for-each></tr>
      <xsl:for-each select="*">
        <tr><xsl:for-each select="*"><td><xsl:value-of select="." /></td></xsl:for-each></tr>
      </xsl:for-each>
    </table>
  </xsl:template>
</xsl:stylesheet>
