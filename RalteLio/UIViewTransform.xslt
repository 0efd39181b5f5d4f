<?xml version="1.0" encoding="utf-8"?>
<!-- Renders a UI view's XML (its XValue) into View.aspx: the view's markup is copied into the page. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" omit-xml-declaration="yes" />
  <xsl:template match="/">
    <div class="UIView">
      <xsl:copy-of select="node()" />
    </div>
  </xsl:template>
</xsl:stylesheet>
