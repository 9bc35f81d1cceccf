/* Stand-in for TUSBKINS.DLL and the USB I/O units behind it: not the driver.
 * Units answer at ID 0 to 5, unit n of type n; each output is wired to the input
 * of the same number. Built off Windows by Directory.Build.targets. */
static int loaded;
static unsigned short outputs[6];

static short check(short id)
{
    if (!loaded) return 2; /* driver not loaded */
    if (id < 0 || id > 15) return 8; /* parameter error */
    if (id > 5) return 6; /* no unit at this ID */
    return 0;
}

void TUSBKINS_Load(void) { loaded = 1; }

void TUSBKINS_Unload(void) { loaded = 0; }

short TUSBKINS_Chk(short id) { return check(id); }

short TUSBKINS_Type(short id, unsigned char *devType)
{
    short err = check(id);
    if (!err) *devType = (unsigned char)id;
    return err;
}

short TUSBKINS_Read(short id, int *inData, int *outStatus)
{
    short err = check(id);
    if (!err) *inData = *outStatus = outputs[id];
    return err;
}

short TUSBKINS_Write(short id, int data)
{
    short err = check(id);
    if (!err) outputs[id] = (unsigned short)data;
    return err;
}
