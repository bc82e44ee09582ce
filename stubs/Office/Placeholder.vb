' Stand-in for the outside library Office: see README.
