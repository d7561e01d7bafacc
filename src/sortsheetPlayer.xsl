<?xml version="1.0" encoding="utf-8"?>
<!-- Player sort (frmPlayerEditor btnSort): copies the league file as it is, with /LEAGUEDATA/PLAYERDATA/PLAYER sorted by last name, then first name. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="xml" indent="no" encoding="utf-8"/>
  <xsl:template match="@*|node()">
    <xsl:copy>
      <xsl:apply-templates select="@*|node()"/>
    </xsl:copy>
  </xsl:template>
  <xsl:template match="/LEAGUEDATA/PLAYERDATA">
    <xsl:copy>
      <xsl:apply-templates select="@*"/>
      <xsl:apply-templates select="node()[not(self::PLAYER)]"/>
      <xsl:apply-templates select="PLAYER">
        <xsl:sort select="@last"/>
        <xsl:sort select="@first"/>
      </xsl:apply-templates>
    </xsl:copy>
  </xsl:template>
</xsl:stylesheet>
