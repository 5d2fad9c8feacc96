<?xml version="1.0" encoding="utf-8"?>
<!-- Shows a metadata record as HTML: each section a heading, each element its name and value. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" indent="yes"/>
  <xsl:template match="/metadata">
    <html>
      <head><title><xsl:value-of select="idinfo/citation/citeinfo/title"/></title></head>
      <body>
        <xsl:for-each select="*">
          <h2><xsl:value-of select="name()"/></h2>
          <dl><xsl:apply-templates select="*"/></dl>
        </xsl:for-each>
      </body>
    </html>
  </xsl:template>
  <xsl:template match="*">
    <dt><xsl:value-of select="name()"/></dt>
    <dd>
      <xsl:choose>
        <xsl:when test="*"><dl><xsl:apply-templates select="*"/></dl></xsl:when>
        <xsl:otherwise><xsl:value-of select="."/></xsl:otherwise>
      </xsl:choose>
    </dd>
  </xsl:template>
</xsl:stylesheet>
