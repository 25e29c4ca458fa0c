/*
 * Stand-in for the Windows UsbHidApi.dll, built as libUsbHidApi.so beside the program. No USB
 * device can be had here, so the devices are simulated from a plain text list named by the
 * environment variable USBHIDAPI_DEVICES, read again at each GetList and Open. One device a line,
 * fields separated by '|':
 *   name|manufacturer|serial|vendor|product|input report length|output report length|interface|collection|held
 * Numbers may be decimal or 0x hex; held is 1 for a device the system keeps for itself (as it does
 * keyboards and mice), which Open refuses. Every device is a loopback: a report written becomes
 * its next input report. Only the functions that the program calls are here.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define ANY_ID 0xFFFF
#define NAME_CHARS 50 /* the program's name buffers hold 50 characters */
#define MAX_INSTANCES 16
#define MAX_REPORT 1001 /* the program's report buffers hold 1001 bytes */

typedef struct {
    char *DeviceName, *Manufacturer, *SerialNumber;
    int VendorID, ProductID, InputReportLen, OutputReportLen, Interface, Collection;
} DeviceEntry;

typedef struct {
    char Name[256], Manufacturer[256], Serial[256];
    int VendorID, ProductID, InputReportLen, OutputReportLen, Interface, Collection, Held;
} Device;

typedef struct {
    int IsOpen, HasReport, InputReportLen, OutputReportLen;
    unsigned char Report[MAX_REPORT];
} Instance;

static Instance instances[MAX_INSTANCES];
static int current;
static int selectedInterface = -1, selectedCollection = -1; /* -1: any */

/* Reads the next device of the list; 0 at its end. Lines with fewer fields are passed over. */
static int NextDevice(FILE *f, Device *d)
{
    char line[1024];
    while (fgets(line, sizeof line, f)) {
        line[strcspn(line, "\r\n")] = 0;
        char *rest = line, *field[10];
        int n = 0;
        while (n < 10 && rest)
            field[n++] = strsep(&rest, "|");
        if (n < 10)
            continue;
        snprintf(d->Name, sizeof d->Name, "%s", field[0]);
        snprintf(d->Manufacturer, sizeof d->Manufacturer, "%s", field[1]);
        snprintf(d->Serial, sizeof d->Serial, "%s", field[2]);
        int *number[] = {&d->VendorID, &d->ProductID, &d->InputReportLen, &d->OutputReportLen,
                         &d->Interface, &d->Collection, &d->Held};
        for (int i = 0; i < 7; i++)
            *number[i] = (int)strtol(field[3 + i], NULL, 0);
        return 1;
    }
    return 0;
}

static FILE *OpenList(void)
{
    const char *path = getenv("USBHIDAPI_DEVICES");
    return path ? fopen(path, "r") : NULL;
}

/* A null or empty string matches any; names are compared as far as the program can hold them. */
static int TextMatches(char **want, const char *have)
{
    return !want || !*want || !**want || strncmp(*want, have, NAME_CHARS - 1) == 0;
}

static int Matches(const Device *d, int vendor, int product, char **manufacturer, char **serial, char **name)
{
    return (vendor == ANY_ID || vendor == d->VendorID) && (product == ANY_ID || product == d->ProductID)
        && TextMatches(manufacturer, d->Manufacturer) && TextMatches(serial, d->Serial)
        && TextMatches(name, d->Name);
}

static void CopyText(char *buffer, const char *text)
{
    snprintf(buffer, NAME_CHARS, "%s", text);
}

int SetInstance(int instance)
{
    if (instance < 0 || instance >= MAX_INSTANCES)
        return 0;
    current = instance;
    return 1;
}

int GetList(int vendor, int product, char **manufacturer, char **serial, char **name, DeviceEntry *list, int max)
{
    FILE *f = OpenList();
    Device d;
    int count = 0;
    if (!f)
        return 0;
    while (count < max && NextDevice(f, &d)) {
        if (!Matches(&d, vendor, product, manufacturer, serial, name))
            continue;
        DeviceEntry *e = &list[count++];
        CopyText(e->DeviceName, d.Name);
        CopyText(e->Manufacturer, d.Manufacturer);
        CopyText(e->SerialNumber, d.Serial);
        e->VendorID = d.VendorID;
        e->ProductID = d.ProductID;
        e->InputReportLen = d.InputReportLen;
        e->OutputReportLen = d.OutputReportLen;
        e->Interface = d.Interface;
        e->Collection = d.Collection;
    }
    fclose(f);
    return count;
}

void SetInterface(int iface)
{
    selectedInterface = iface;
    selectedCollection = -1;
}

void SetCollection(int collection)
{
    selectedCollection = collection;
}

int Open(int vendor, int product, char **manufacturer, char **serial, char **name, int async)
{
    FILE *f = OpenList();
    Device d;
    int found = 0;
    (void)async;
    if (!f)
        return 0;
    while (!found && NextDevice(f, &d))
        found = Matches(&d, vendor, product, manufacturer, serial, name)
            && (selectedInterface == -1 || selectedInterface == d.Interface)
            && (selectedCollection == -1 || selectedCollection == d.Collection);
    fclose(f);
    if (!found || d.Held)
        return 0;
    Instance *in = &instances[current];
    in->IsOpen = 1;
    in->HasReport = 0;
    in->InputReportLen = d.InputReportLen < MAX_REPORT ? d.InputReportLen : MAX_REPORT;
    in->OutputReportLen = d.OutputReportLen < MAX_REPORT ? d.OutputReportLen : MAX_REPORT;
    return 1;
}

/* Takes output-report-length bytes, report ID first, and makes them the next input report. */
int Write(unsigned char *buffer)
{
    Instance *in = &instances[current];
    if (!in->IsOpen)
        return 0;
    memset(in->Report, 0, sizeof in->Report);
    memcpy(in->Report, buffer, in->OutputReportLen);
    in->HasReport = 1;
    return in->OutputReportLen;
}

/* Fills input-report-length bytes with the waiting report; 0 when none waits, as on a time-out. */
int Read(unsigned char *buffer)
{
    Instance *in = &instances[current];
    if (!in->IsOpen || !in->HasReport)
        return 0;
    memcpy(buffer, in->Report, in->InputReportLen);
    in->HasReport = 0;
    return in->InputReportLen;
}

void CloseRead(void)
{
    instances[current].IsOpen = 0;
    instances[current].HasReport = 0;
}

void CloseWrite(void)
{
    CloseRead();
}
