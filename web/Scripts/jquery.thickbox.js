// Stands in for the ThickBox jQuery plugin, which the npm registry does not serve. The master page
// references this file (the page fails when a referenced script is missing); no page calls it.
