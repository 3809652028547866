# evalVRimage.py: the program's own evaluation, run by Form1's 評価 through extract.bat from
# %USERPROFILE%\.spyder-py3 (here stubs/userprofile/.spyder-py3).
# usage: evalVRimage.py FOLDER ANGLE VL1 VL2 VL3 VH1 VH2 VH3 SL1 SL2 SL3 SH1 SH2 SH3 KEEP|ERASE
# For every .jpg in FOLDER, cuts the four views as clip.py does and writes FOLDER/result.csv:
# per photo and view the share (percent) of pixels inside the vegetation range VL-VH and inside
# the soil range SL-SH. Of each triple the first number is the form's value (hue in degrees for
# vegetation, HSV value for soil) and the two after it bound the two other channels. KEEP also
# writes the views and their images into FOLDER/tmpfiles, which the form creates and deletes.
import csv
import os
import sys

from clip import clip

if __name__ == "__main__":
    folder, angle = sys.argv[1], float(sys.argv[2])
    vl, vh, sl, sh = ([float(a) for a in sys.argv[i:i + 3]] for i in (3, 6, 9, 12))
    veg = ((vl[0] / 2, vl[1], vl[2]), (vh[0] / 2, vh[1], vh[2]))
    soil = ((sl[1], sl[2], sl[0]), (sh[1], sh[2], sh[0]))
    tmpfolder = os.path.join(folder, "tmpfiles") if sys.argv[15] == "KEEP" else None
    photos = sorted(f for f in os.listdir(folder)
                    if f.lower().endswith(".jpg") and os.path.isfile(os.path.join(folder, f)))
    with open(os.path.join(folder, "result.csv"), "w", encoding="utf-8", newline="") as f:
        out = csv.writer(f)
        out.writerow(["file", "direction", "vegetation", "soil"])
        for photo in photos:
            views = clip(os.path.join(folder, photo), angle, veg, soil, tmpfolder)
            for number, (view, isveg, issoil) in enumerate(views, 1):
                out.writerow([photo, number, "%.2f" % (isveg.mean() * 100), "%.2f" % (issoil.mean() * 100)])
