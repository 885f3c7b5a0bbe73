var jqueryPlain = 1;
