/* Stand-in for the port-I/O driver that the program loads by name (InpOut32.dll,
   InpOutx64.dll): reports the driver open and takes the program's Out32 writes. */
int IsInpOutDriverOpen(void)
{
    return 1;
}

void Out32(short port, short data)
{
    (void)port;
    (void)data;
}
