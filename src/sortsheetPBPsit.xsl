<?xml version="1.0" encoding="utf-8"?>
<!-- Play-by-play sort (frmPBP btnPBPSort): copies pbp.xml as it is, with /PBP/DESCRIPTIONS/DESCRIPTION sorted by @sit (runner situation). -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="xml" indent="yes" encoding="utf-8"/>
  <xsl:template match="@*|node()">
    <xsl:copy>
      <xsl:apply-templates select="@*|node()"/>
    </xsl:copy>
  </xsl:template>
  <xsl:template match="/PBP/DESCRIPTIONS">
    <xsl:copy>
      <xsl:apply-templates select="@*"/>
      <xsl:apply-templates select="node()[not(self::DESCRIPTION)]"/>
      <xsl:apply-templates select="DESCRIPTION">
        <xsl:sort select="@sit" data-type="text"/>
      </xsl:apply-templates>
    </xsl:copy>
  </xsl:template>
</xsl:stylesheet>
