<?xml version="1.0" encoding="utf-8"?>
<!-- Shows the tracking the DTE service returns (/Tracking with its EstadoTrack entries) as an HTML table. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="utf-8" />
  <xsl:template match="/Tracking">
    <dl>
      <xsl:for-each select="@*|*[not(self::EstadoTrack)]">
        <dt><xsl:value-of select="name()" /></dt>
        <dd><xsl:value-of select="." /></dd>
      </xsl:for-each>
    </dl>
    <table>
      <tr><xsl:for-each select="EstadoTrack[1]/*"><th><xsl:value-of select="name()" /></th></xsl:for-each></tr>
      <xsl:for-each select="EstadoTrack">
        <tr><xsl:for-each select="*"><td><xsl:value-of select="." /></td></xsl:for-each></tr>
      </xsl:for-each>
    </table>
  </xsl:template>
</xsl:stylesheet>
