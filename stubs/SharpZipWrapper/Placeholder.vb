' Stand-in for the outside library SharpZipWrapper: see README.
