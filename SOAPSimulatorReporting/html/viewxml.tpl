<p>Test $TESTINDEX$: $TESTCASE$ - <a href="XML/$CURRENTREQUESTFILE$" target="new">Request</a> | <a href="XML/$CURRENTRESPONSEFILE$" target="new">Response</a></p>
