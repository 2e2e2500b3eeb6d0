<html>
<head><title>$TESTSUITE$ - Baseline Difference Report</title>
<link rel="stylesheet" type="text/css" href="$INCLUDEDIR$/qareport.css"></head>
<body>
<h2>Baseline Difference Report: $TESTSUITE$</h2>
<p>Generated $DATE$ $TIME$</p>
<table class="results">
<tr><th>#</th><th>Test Case</th><th>Time</th><th>Request Bytes</th><th>Response Bytes</th><th>HTTP Code</th><th>Result</th><th>Request Diff</th><th>Response Diff</th></tr>
$QATESTRESULT$
</table>
</body>
</html>
