<tr><td>$TESTINDEX$</td><td>$TESTCASE$</td><td>$RESPONSETIME$</td><td>$REQUESTBYTES$</td><td>$RESPONSEBYTES$</td><td>$HTTPCODE$</td><td $TESTRESULTSTYLE$>$TESTRESULT$</td>
<td><a href="$INCLUDEDIR$/$REQUESTDIFF$" target="new">$REQUESTDIFFICON$</a></td><td><a href="$INCLUDEDIR$/$RESPONSEDIFF$" target="new">$RESPONSEDIFFICON$</a></td></tr>
<tr><td></td><td colspan="8">$QARESULTDETAILS$</td></tr>
