@REM Stand-in for Anaconda's activate.bat: activates nothing.
@REM Here the Python environment is Debian's /usr/bin/python3 with python3-opencv and python3-numpy.
