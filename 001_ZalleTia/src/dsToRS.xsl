<?xml version="1.0" encoding="utf-8"?>
<!-- Turns a DataSet's XML (<DataSetName><Table><Column>value</Column>...</Table>...</DataSetName>)
     into an ADO recordset saved as XML: one s:AttributeType per distinct column of any table, one
     z:row per table row, each value an attribute (a null value, absent from the DataSet's XML,
     stays absent). Read by MileVex.ConvertToRs (dsToRSXSLFileName setting). -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform"
    xmlns:s="uuid:BDC6E3F0-6DA3-11d1-A2A3-00AA00C14882"
    xmlns:dt="uuid:C2F41010-65B3-11d1-A29F-00AA00C14882"
    xmlns:rs="urn:schemas-microsoft-com:rowset"
    xmlns:z="#RowsetSchema">
  <xsl:output method="xml" indent="yes" encoding="utf-8" />

  <xsl:key name="column" match="/*/*/*" use="local-name()" />

  <xsl:template match="/">
    <xml>
      <s:Schema id="RowsetSchema">
        <s:ElementType name="row" content="eltOnly">
          <xsl:for-each select="/*/*/*[generate-id() = generate-id(key('column', local-name())[1])]">
            <s:AttributeType name="{local-name()}" rs:number="{position()}" rs:nullable="true" rs:writeunknown="true">
              <s:datatype dt:type="string" />
            </s:AttributeType>
          </xsl:for-each>
          <s:extends type="rs:rowbase" />
        </s:ElementType>
      </s:Schema>
      <rs:data>
        <xsl:for-each select="/*/*">
          <z:row>
            <xsl:for-each select="*">
              <xsl:attribute name="{local-name()}"><xsl:value-of select="." /></xsl:attribute>
            </xsl:for-each>
          </z:row>
        </xsl:for-each>
      </rs:data>
    </xml>
  </xsl:template>
</xsl:stylesheet>
