<?xml version="1.0" encoding="utf-8"?>
<!-- Renders the issue XML that TasksMain writes (an ArrayOfIssuesInfo) as the HTML summary beside the tasks grid.
     Dates go through the DateParser extension object that TasksMain registers as urn:DateParser. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform" xmlns:dp="urn:DateParser">
  <xsl:output method="html" />
  <xsl:template match="/">
    <html>
      <head><title>Task</title></head>
      <body style="font-family: Tahoma; font-size: 9pt">
        <xsl:apply-templates select="ArrayOfIssuesInfo/IssuesInfo" />
      </body>
    </html>
  </xsl:template>
  <xsl:template match="IssuesInfo">
    <h3>Task <xsl:value-of select="IssueID" />: <xsl:value-of select="Title" /></h3>
    <table>
      <tr><td>Type:</td><td><xsl:value-of select="IssueTypeDescription" /></td></tr>
      <tr><td>Status:</td><td><xsl:value-of select="IssueStatusDescription" /></td></tr>
      <tr><td>Priority:</td><td><xsl:value-of select="IssuePriorityDescription" /></td></tr>
      <tr><td>Assigned to:</td><td><xsl:value-of select="FirstName" /><xsl:text> </xsl:text><xsl:value-of select="LastName" /> (<xsl:value-of select="Email" />)</td></tr>
      <tr><td>Date assigned:</td><td><xsl:value-of select="dp:ParseDate(string(DateAssigned))" /></td></tr>
      <tr><td>Date due:</td><td><xsl:value-of select="dp:ParseDate(string(DateDue))" /></td></tr>
      <tr><td>Date started:</td><td><xsl:value-of select="dp:ParseDate(string(DateStarted))" /></td></tr>
      <tr><td>Date completed:</td><td><xsl:value-of select="dp:ParseDate(string(DateCompleted))" /></td></tr>
      <tr><td>Estimated hours:</td><td><xsl:value-of select="EstimatedHours" /></td></tr>
      <tr><td>Actual hours:</td><td><xsl:value-of select="ActualHours" /></td></tr>
      <tr><td>Progress:</td><td><xsl:value-of select="EstimatedProgress" />%</td></tr>
    </table>
    <p><xsl:value-of select="Detail" /></p>
    <p><xsl:value-of select="Resolution" /></p>
  </xsl:template>
</xsl:stylesheet>
