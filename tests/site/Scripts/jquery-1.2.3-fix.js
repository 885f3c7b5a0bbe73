var jqueryFix = 1;
