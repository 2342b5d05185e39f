<?xml version="1.0" encoding="utf-8"?>
<!-- Turns the Report that StreamXML builds into XSL-FO for the PDF renderer. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform" xmlns:fo="http://www.w3.org/1999/XSL/Format">
  <xsl:output method="xml" indent="yes" encoding="utf-8"/>

  <xsl:template match="/Report">
    <fo:root>
      <fo:layout-master-set>
        <fo:simple-page-master master-name="A4" page-width="29.7cm" page-height="21cm" margin="1.3cm">
          <fo:region-body/>
        </fo:simple-page-master>
      </fo:layout-master-set>
      <fo:page-sequence master-reference="A4">
        <fo:flow flow-name="xsl-region-body" font-size="9pt">
          <xsl:apply-templates select="Titolo | Riepilogo | Elenco"/>
        </fo:flow>
      </fo:page-sequence>
    </fo:root>
  </xsl:template>

  <xsl:template match="Titolo">
    <fo:block font-size="14pt" font-weight="bold" space-after="8pt" color="{Testo/@Color}">
      <xsl:value-of select="Testo"/>
    </fo:block>
  </xsl:template>

  <xsl:template match="Riepilogo | Elenco">
    <fo:block>
      <xsl:apply-templates select="Dipendente | Trattamento | Tabella"/>
    </fo:block>
  </xsl:template>

  <xsl:template match="Dipendente">
    <fo:block space-before="6pt">
      <fo:block font-weight="bold">
        <xsl:value-of select="concat('Matricola: ', Matricola, '  ', Cognome, ' ', Nome, '  Sesso: ', Sesso, '  Qualifica: ', Qualifica, '  Assunzione: ', Assunzione)"/>
      </fo:block>
      <xsl:apply-templates select="Tabella"/>
    </fo:block>
  </xsl:template>

  <xsl:template match="Trattamento">
    <fo:block space-before="6pt" color="{@Color}">
      <xsl:for-each select="Testo1 | Testo2 | Testo3 | Testo4 | Testo5 | Testo6 | Testo7">
        <fo:block color="{@Color}">
          <xsl:value-of select="."/>
        </fo:block>
      </xsl:for-each>
    </fo:block>
  </xsl:template>

  <xsl:template match="Tabella">
    <fo:table table-layout="fixed" width="100%" space-before="4pt">
      <xsl:call-template name="colonne">
        <xsl:with-param name="n" select="@Colonne"/>
      </xsl:call-template>
      <fo:table-body>
        <xsl:for-each select="Riga">
          <fo:table-row>
            <xsl:for-each select="Colonna">
              <fo:table-cell number-columns-spanned="{@Span}" background-color="{@Grigia}" color="{@Color}" border="0.5pt solid gray" padding="2pt">
                <fo:block>
                  <xsl:value-of select="Testo"/>
                </fo:block>
              </fo:table-cell>
            </xsl:for-each>
          </fo:table-row>
        </xsl:for-each>
      </fo:table-body>
    </fo:table>
  </xsl:template>

  <xsl:template name="colonne">
    <xsl:param name="n"/>
    <xsl:if test="$n &gt; 0">
      <fo:table-column/>
      <xsl:call-template name="colonne">
        <xsl:with-param name="n" select="$n - 1"/>
      </xsl:call-template>
    </xsl:if>
  </xsl:template>
</xsl:stylesheet>
